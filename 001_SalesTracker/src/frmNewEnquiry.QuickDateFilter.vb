' Runs the date-filter panel of the enquiry list. The quick-period menu items and the Filter
' button set the From and To pickers, then hand off to wp_ShowCustomDateFilter. That method
' rebuilds the enquiry query and rewords the lblEnqTotal caption. Each quick item gets a period's
' start and end from clsApp.DatePeriod or a FinancialYear instance, ticks both pickers, clears the
' name box and takes that shared path. wp_ShowDateFilter builds the SQL from the edition, the
' calling form's employee and team values, the name text, the date column chosen in cboDateFilter
' and the tick state of each picker. wp_Set_DateFilter_Title then words the caption from the same
' combo and picker state, and wp_FillDateFilter_Combo supplies the combo values 0 and 1 that both
' methods test.
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Date Filters"

#Region "Date Buttons"
    ''' <summary>
    ''' Toggles the filter group box. On opening it is brought to the front, expanded, placed 900
    ''' pixels left of the toolstrip's right edge and 10 below its top, and the search box is
    ''' hidden. Closing it through this item does not show the search box again.
    ''' </summary>
    Private Sub tsmiCustom_Click(sender As Object, e As EventArgs) Handles tsmiCustom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbDateFilter.BringToFront()
            If uegbDateFilter.Visible = False Then
                uegbDateFilter.Visible = True
                uegbDateFilter.Expanded = True
                uegbDateFilter.Location = New System.Drawing.Point(TlStrip.Right - 900, TlStrip.Top + 10)
                cboDateFilter.Focus()
                SearchBox.Visible = False
            Else
                cboDateFilter.Focus()
                uegbDateFilter.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only hides the panel, so the pickers, the combo choice and the grid rows stay as they were
    ''' and reopening shows the last filter.
    ''' </summary>
    Private Sub btnCloseFilter_Click(sender As Object, e As EventArgs) Handles btnCloseFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbDateFilter.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Each quick-period handler follows one pattern. The period helper's bounds are read back from
    ''' fd and td. Both pickers are ticked so wp_ShowDateFilter applies a closed range. The name box
    ''' is cleared so no name condition is added. The shared path then reruns the query and retitles
    ''' the caption. This one uses the previous week.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(sender As Object, e As EventArgs) Handles tsmiPreWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Previous.Week(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            ' Clearing the name here means a quick period always replaces any name search typed
            ' earlier in the panel.
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern as the previous-week handler, with the previous month's bounds.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(sender As Object, e As EventArgs) Handles tsmiPreMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Previous.Month(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the previous year's bounds.
    ''' </summary>
    Private Sub tsmiPreYear_Click(sender As Object, e As EventArgs) Handles tsmiPreYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Previous.Year(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' With both pickers ticked, the query keeps rows whose chosen date column lies between fd and
    ''' td. Both ends are included because the -or-equal comparisons are used.
    ''' </summary>
    Private Sub tsmiCurToday_Click(sender As Object, e As EventArgs) Handles tsmiCurToday.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Current.Today(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the current week's bounds.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(sender As Object, e As EventArgs) Handles tsmiCurWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Current.Week(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the current month's bounds; wp_SetCurrentMonth loads the same range
    ''' without running the query.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(sender As Object, e As EventArgs) Handles tsmiCurMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Current.Month(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with the current year's bounds.
    ''' </summary>
    Private Sub tsmiCurYear_Click(sender As Object, e As EventArgs) Handles tsmiCurYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Current.Year(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Forward periods use the same pattern, so the date condition can select enquiries dated after
    ''' today.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(sender As Object, e As EventArgs) Handles tsmiNextWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Next.Week(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with next month's bounds.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(sender As Object, e As EventArgs) Handles tsmiNextMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Next.Month(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern, with next year's bounds.
    ''' </summary>
    Private Sub tsmiNextYear_Click(sender As Object, e As EventArgs) Handles tsmiNextYear.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            clsApp.DatePeriod.Next.Year(fd, td)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Financial-year bounds come from a FinancialYear instance rather than the shared period
    ''' helpers. The instance is created per click and released once Previous has filled fd and td.
    ''' </summary>
    Private Sub tsmiFinanPrevious_Click(sender As Object, e As EventArgs) Handles tsmiFinanPrevious.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            Dim PreviousYear As clsApp.DatePeriod.FinancialYear = New clsApp.DatePeriod.FinancialYear()
            PreviousYear.Previous(fd, td)
            PreviousYear = Nothing
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same as the previous financial year handler, with Current giving the bounds.
    ''' </summary>
    Private Sub tsmiFinanCurrent_Click(sender As Object, e As EventArgs) Handles tsmiFinanCurrent.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            Dim CurrentlYear As clsApp.DatePeriod.FinancialYear = New clsApp.DatePeriod.FinancialYear()
            CurrentlYear.Current(fd, td)
            CurrentlYear = Nothing
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same as the previous financial year handler, with Next giving the bounds.
    ''' </summary>
    Private Sub tsmiFinanNext_Click(sender As Object, e As EventArgs) Handles tsmiFinanNext.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            Dim NextYear As clsApp.DatePeriod.FinancialYear = New clsApp.DatePeriod.FinancialYear()
            NextYear.Next(fd, td)
            NextYear = Nothing
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Bypasses the date panel: wp_Search(True) runs instead of wp_ShowDateFilter. The caption is
    ''' set directly to the same All Leads text that wp_Set_DateFilter_Title shows when neither
    ''' picker is ticked.
    ''' </summary>
    Private Sub tsmiAll_Click(sender As Object, e As EventArgs) Handles tsmiAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search(True)
            '"Show all records w/o date condition"
            lblEnqTotal.Visible = True
            lblEnqTotal.Text = "All Leads"
            lblEnqTotal.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

    '"Filters, Search & Show Date Filtering"
    Private Sub wp_ShowCustomDateFilter()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The caption is worded after the query runs. If wp_ShowDateFilter leaves early on a
            ' rejected name without querying, the caption is still rewritten from the pickers.
            wp_ShowDateFilter()
            wp_Set_DateFilter_Title()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds and runs the enquiry query. The base SELECT goes into a ClsConditionBuilder, and
    ''' conditions are added for the caller's scope, the name text and the date range. GetQuery then
    ''' produces the final text, and the ORDER BY is appended so rows with the highest enqID come
    ''' first.
    ''' </summary>
    Private Sub wp_ShowDateFilter()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sql As String
            Dim dateColumnName As String
            Dim enq As New ClsConditionBuilder
            Dim SearchCriteriaSql As String
            '/// Select Query
            If lg_Edition = 5 Then    '// Corporate Edition
                ' Choice 0 (Lead Date) starts from every enquiry. Choice 1 (Closed Date) keeps
                ' only rows with a non-zero enqStatus_syscID. Both queries take the team name
                ' through the Team join.
                If cboDateFilter.SelectedValue = 0 Then
                    SearchCriteriaSql = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " &
                                        " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " &
                                        " FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID "
                Else
                    SearchCriteriaSql = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " &
                                        " Enquiry.enqMoblie, Enquiry.enqEmail, Team.tName, Employee.empName " &
                                        " FROM (Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN Team ON Team.tID=Enquiry.tID " &
                                        " WHERE Enquiry.enqStatus_syscID<>0 "
                End If
            Else  '// Standard Edition
                ' There is no Team join here, so an empty tName column is selected in its place to
                ' keep the same column list as the corporate query.
                SearchCriteriaSql = " SELECT Enquiry.enqID, Enquiry.enqDate," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & ", Enquiry.cusID, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Enquiry.enqAddress, " &
                 " Enquiry.enqMoblie, Enquiry.enqEmail, '' AS tName, Employee.empName " &
                                    " FROM Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID "
            End If
            ' The base query is set on the builder before any condition is added.
            enq.BaseQuery = SearchCriteriaSql
            '// Translate wl_Title_empID and wl_Title_TeamID into Filter 
            If lg_Edition = 5 Then    ' // Corporate  Edition
                ' Scope conditions depend on the calling form. wl_Title_TeamID of -1 means no team
                ' condition, and for the Team and Organization callers a wl_Title_empID of 0 means
                ' the whole team. Example: a Team caller with wl_Title_empID 0 and wl_Title_TeamID
                ' 3 gets only Enquiry.tid = 3; with wl_Title_empID 7 it gets tid = 3 and empid =
                ' 7. Any other CallingFrm value adds no scope condition.
                Select Case Me.CallingFrm
                    Case "My"
                        enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                        If wl_Title_TeamID <> -1 Then
                            enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                        End If
                    Case "Coordinator"
                        enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                        If wl_Title_TeamID <> -1 Then
                            enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                        Else
                            enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                            enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                        End If
                    Case "Organization"
                        ' Both values at -1 mean the whole organization, so no scope condition is
                        ' added.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            'Do nothing
                            SearchCriteriaSql = SearchCriteriaSql
                        Else
                            ' Otherwise Organization is scoped like Team, by team alone or by team
                            ' and employee.
                            If wl_Title_empID = 0 Then
                                enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                            Else
                                enq.Add("Enquiry.tid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
                                enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                            End If
                        End If
                End Select
            Else  '// Standard Edition
                ' Only the employee is used here. My always filters on it, and Organization
                ' filters on it only when wl_Title_empID is above zero. Any other caller gets no
                ' scope condition.
                If Me.CallingFrm = "My" Then
                    enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                ElseIf Me.CallingFrm = "Organization" Then
                    If wl_Title_empID > 0 Then
                        enq.Add("Enquiry.empid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_empID, Nothing, True)
                    End If
                End If
            End If
            ' // Code copied from the Method "wp_Search_Old()"
            If txtDateFilterName.Text <> "" Then
                ' A rejected name marks the text box through the error provider and leaves through
                ' Exit Try. No query runs, so the grid keeps its previous rows, while the Finally
                ' block still restores the cursor.
                If HasSpecialChr(txtDateFilterName.Text) Then
                    ErrNewEnquiry.SetError(Me.txtDateFilterName, "Search Criteria does not allow following characters:" & vbCrLf & "',*,[,]")
                    Exit Try
                Else
                    ErrNewEnquiry.SetError(Me.txtDateFilterName, "")
                End If
                ' The name is matched with the Contains operator on enqName, and single quotes are
                ' doubled before the text reaches the builder.
                enq.Add("Enquiry.enqName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtDateFilterName.Text.Replace("'", "''"), Nothing, True)
            Else
                ' An empty box clears any earlier error mark and adds no name condition.
                ErrNewEnquiry.SetError(Me.txtDateFilterName, "")
            End If
            dateColumnName = ""
            '(Enquiry "Lead Date", "Closed Date")  // As per combobox "cboDateFilter.SelectedValue"
            Select Case cboDateFilter.SelectedValue
                Case 0
                    dateColumnName = "enqDate"
                Case 1
                    dateColumnName = "enqStatusDate"
            End Select
            ' The tick state of the pickers decides the range, and each ticked end is included.
            ' Example: From ticked and To unticked gives only dateColumn >= From. With neither
            ' ticked, no date condition is added.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                enq.Add(dateColumnName, ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                enq.Add(dateColumnName, ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                enq.Add(dateColumnName, ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                enq.Add(dateColumnName, ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
            End If
            ' The ORDER BY is appended to the builder's output, so it has to come after GetQuery
            ' and after every condition is added.
            sql = enq.GetQuery()
            sql = sql & "  ORDER BY Enquiry.enqID Desc"
            ' The finished SQL goes to wp_FillSearchData, and wp_AddTableStyles runs only after
            ' the data has been filled.
            wp_FillSearchData(sql)
            wp_AddTableStyles()

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
        'Keep this "Me.Cursor = Cursor.Arrow" here
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Set_DateFilter_Title()
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFilter As String
        Try
            wl_DateFilter = ""
            lblEnqTotal.ForeColor = Color.Black
            ' The caption word comes from the same combo value the query used, so the caption
            ' names the date column that was filtered.
            Select Case cboDateFilter.SelectedValue
                Case 0
                    wl_DateFilter = "Lead"
                Case 1
                    wl_DateFilter = "Closed"
            End Select
            '// Button like "Toady/Current Div/All" clicked
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                ' Both pickers ticked give a caption such as "Lead date for the period dd-MMM-yy
                ' to dd-MMM-yy", and one ticked picker gives the "from" or "till" form.
                lblEnqTotal.Text = wl_DateFilter & " date for the period " & Format(dtpFromDate.Value, "dd-MMM-yy") & " to " & Format(dtpToDate.Value, "dd-MMM-yy")
            ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lblEnqTotal.Text = wl_DateFilter & " date from " & Format(dtpFromDate.Value, "dd-MMM-yy")
            ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lblEnqTotal.Text = wl_DateFilter & " date till " & Format(dtpToDate.Value, "dd-MMM-yy")
                '// On application launch
            Else  '// If dtpFromDate.Checked = False And dtpToDate.Checked = False
                ' Neither picker ticked matches a query with no date condition, so the caption
                ' reads All Leads.
                lblEnqTotal.Text = "All Leads"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the two-row source for cboDateFilter: ID 0 shows Lead Date and ID 1 shows Closed
    ''' Date. These are the values wp_ShowDateFilter and wp_Set_DateFilter_Title test.
    ''' </summary>
    Private Sub wp_FillDateFilter_Combo()
        Me.Cursor = Cursors.WaitCursor
        Dim tblDateFilterbox As New DataTable
        Dim rowcomboList As DataRow
        Try
            ' The columns are added without a data type, so ID holds its values as strings. The
            ' comparisons of SelectedValue with 0 and 1 rely on VB converting between the two.
            tblDateFilterbox.Columns.Add().ColumnName = "ID"
            tblDateFilterbox.Columns.Add().ColumnName = "SearchByCombo"
            rowcomboList = tblDateFilterbox.NewRow
            rowcomboList.Item("ID") = 0
            rowcomboList.Item("SearchByCombo") = "Lead Date"
            tblDateFilterbox.Rows.Add(rowcomboList)
            rowcomboList = Nothing
            rowcomboList = tblDateFilterbox.NewRow
            rowcomboList.Item("ID") = 1
            rowcomboList.Item("SearchByCombo") = "Closed Date"
            tblDateFilterbox.Rows.Add(rowcomboList)
            rowcomboList = Nothing
            cboDateFilter.DataSource = tblDateFilterbox
            cboDateFilter.ValueMember = "ID"
            cboDateFilter.DisplayMember = "SearchByCombo"
            ' Starting with no selection leaves SelectedValue empty until a date type is picked.
            cboDateFilter.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the current month's bounds into both pickers and ticks them, but runs no query and
    ''' leaves the caption alone. A later call to wp_ShowCustomDateFilter is needed for the range to
    ''' take effect.
    ''' </summary>
    Private Sub wp_SetCurrentMonth()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim fd As Date
            Dim td As Date
            '// Get the date filters current month
            clsApp.DatePeriod.Current.Month(fd, td)
            dtpFromDate.Value = fd
            dtpToDate.Value = td
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Applies the values set by hand in the panel, but only when wf_IsValid_DateFilter returns
    ''' True. Otherwise nothing is queried or retitled.
    ''' </summary>
    Private Sub btnFilter_Click(sender As Object, e As EventArgs) Handles btnFilter.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid_DateFilter() Then
                wp_ShowCustomDateFilter()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region     '"End Date Filters"
End Class
