Imports System.Data.OleDb
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Date Filter "

    ''' <summary>
    ''' Any exception is shown in a message box and the grid is left as it was. A rejected name
    ''' aborts before any query runs, and the Finally block still restores the cursor.
    ''' </summary>
    Private Sub wp_ShowDateFilter()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Collects the optional name and date conditions on top of the base query, and its
            ' GetQuery result is the SQL that actually runs.
            Dim objConBdr As New ClsConditionBuilder
            Dim S As String
            ' When lg_Edition is 5, Team is joined and its name returned. In any other edition a
            ' literal empty Team column is selected instead, so both shapes return the same nine
            ' columns in the same order for the grid styles.
            If lg_Edition = 5 Then
                S = " SELECT qh.qhID, qh.qhNo, qh.qhdate, enq.enqID,Customer.cusName as [Customer],qh.qhName, qh.qhNetAmount, Team.tName, emp.empName AS [Created By]" & _
                                " FROM (((QuotationHeader qh " & _
                                " LEFT JOIN Customer ON Customer.cusID=qh.cusID) " & _
                                " LEFT JOIN Enquiry enq ON enq.enqID=qh.enqID) " & _
                                " LEFT JOIN Employee emp ON emp.empID=qh.empID) " & _
                                " LEFT JOIN Team ON Team.tID=qh.tID "
            Else
                ' The bracketed joins are nested one level per LEFT JOIN. Every LEFT JOIN keeps
                ' quotations whose customer, enquiry or employee row is missing, and those columns
                ' come back as NULL.
                S = " SELECT qh.qhID, qh.qhNo, qh.qhdate, enq.enqID,Customer.cusName as [Customer],qh.qhName, qh.qhNetAmount, '' AS Team, emp.empName AS [Created By]" & _
                                " FROM ((QuotationHeader qh " & _
                                " LEFT JOIN Customer ON Customer.cusID=qh.cusID) " & _
                                " LEFT JOIN Enquiry enq ON enq.enqID=qh.enqID) " & _
                                " LEFT JOIN Employee emp ON emp.empID=qh.empID "
            End If

            ' Ownership scoping for lg_Edition 5. A team ID of -1 means no team condition. An
            ' employee ID of 0 under Team or All means team only. Any CallingMenu value without a
            ' Case here gets no WHERE.
            If lg_Edition = 5 Then
                Select Case CallingMenu
                    Case CallingMenuList.MyTransaction
                        S += " WHERE qh.empID =" & wl_Title_empID
                        ' For example, wl_Title_empID = 7 and wl_Title_TeamID = 3 give "WHERE
                        ' qh.empID =7 AND qh.tID =3". With TeamID -1 the result is just "WHERE
                        ' qh.empID =7".
                        If wl_Title_TeamID <> -1 Then
                            S += " AND qh.tID =" & wl_Title_TeamID & " "
                        End If

                    Case CallingMenuList.Home
                        S += " WHERE qh.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            S += " AND qh.tID =" & wl_Title_TeamID & " "
                        End If
                    Case CallingMenuList.Team
                        ' Team view always filters on the team. An employee ID of 0 leaves the
                        ' filter team-wide, and any other value narrows it to that one member.
                        If wl_Title_empID = 0 Then
                            S += " WHERE qh.tID =" & wl_Title_TeamID
                        Else
                            S += " WHERE qh.tID =" & wl_Title_TeamID
                            S += " AND qh.empID=" & wl_Title_empID
                        End If

                    Case CallingMenuList.All
                        ' Both IDs at -1 adds nothing, so the All view lists every quotation.
                        ' Otherwise the employee ID decides between a team-only filter (0) and a
                        ' team-plus-employee filter (any other value, -1 included).
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            S += ""
                        ElseIf wl_Title_empID = 0 Then
                            S += " WHERE qh.tID =" & wl_Title_TeamID
                        Else
                            S += " WHERE qh.tID =" & wl_Title_TeamID
                            S += " AND qh.empID=" & wl_Title_empID

                        End If
                End Select
            Else
                ' Outside lg_Edition 5 there is no team scoping. Only MyTransaction and All add a
                ' WHERE, so other CallingMenu values list all quotations.
                Select Case CallingMenu
                    Case CallingMenuList.MyTransaction
                        ' This branch uses the global gl_EmpID rather than wl_Title_empID, so it
                        ' follows the signed-in employee instead of the title selection.
                        S += " WHERE qh.empID = " & gl_EmpID
                    Case CallingMenuList.All
                        ' Any negative wl_Title_empID leaves the All list unfiltered. Zero or
                        ' above filters to that employee.
                        If wl_Title_empID >= 0 Then
                            S += " WHERE qh.empID=" & wl_Title_empID
                        End If
                End Select

            End If
            ' The ownership WHERE, if any, is already inside the base query at this point. The
            ' builder's added conditions are appended to it by GetQuery.
            objConBdr.BaseQuery = S
            If txtDateFilterName.Text <> "" Then
                ' Input is checked before anything is queried. On rejection the error icon is set
                ' beside the text box and the grid keeps its previous contents.
                If HasSpecialChr(txtDateFilterName.Text) = True Then
                    errProvider.SetError(txtDateFilterName, "Search Criteria does not allow following characters:" & vbCrLf & "',*,[,]")
                    Exit Sub
                Else
                    errProvider.SetError(txtDateFilterName, "")
                    ' Contains match on the quotation name. Single quotes are doubled so a value
                    ' like O'Neil becomes O''Neil inside the SQL literal.
                    objConBdr.Add("qh.qhName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtDateFilterName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                ' Clears any earlier error icon when the name box is empty, so a stale warning
                ' does not remain after the text is removed.
                errProvider.SetError(txtDateFilterName, "")
            End If


            ' These three blocks cover the checked combinations exclusively: from only gives a
            ' lower bound, both give a closed range, to only gives an upper bound. Neither checked
            ' adds no date condition. For example, from = 1 Mar checked and to unchecked yields
            ' just qhDate >= 1 Mar.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                objConBdr.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                objConBdr.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                objConBdr.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                objConBdr.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
            End If

            ' ORDER BY is appended only after GetQuery, because conditions added after it would
            ' land behind the ORDER BY and break the SQL. Descending qhID lists the
            ' newest-numbered quotations first.
            S = objConBdr.GetQuery
            S += "  ORDER BY  qh.qhID DESC"
            ' Data is loaded before styles are applied, so the styles are set against the freshly
            ' filled result.
            wp_FillSearchData(S)
            wp_AddTableStyles()
            Me.Cursor = Cursors.Arrow
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            Exit Sub
        Finally
            ' Runs on every exit, including the early Exit Sub for a rejected name and the Catch
            ' path, so the wait cursor never sticks.
            Me.Cursor = Cursors.Arrow
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mirrors the four Checked combinations tested in wp_ShowDateFilter, so the caption describes
    ''' the same range the query uses.
    ''' </summary>
    Private Sub wp_Set_DateFilter_Title()
        Me.Cursor = Cursors.WaitCursor
        Try
            lblTrialentry.ForeColor = Color.Black
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                ' dd-MMM-yy gives, for example, 05-Mar-24 for 5 March 2024. Both pickers' Value
                ' are read even though only Checked decides which text is shown.
                lblTrialentry.Text = "Quotation date for the period " & Format(dtpFromDate.Value, "dd-MMM-yy") & " to " & Format(dtpToDate.Value, "dd-MMM-yy")
            ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lblTrialentry.Text = "Quotation date from " & Format(dtpFromDate.Value, "dd-MMM-yy")
            ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lblTrialentry.Text = "Quotation date till " & Format(dtpToDate.Value, "dd-MMM-yy")
            Else
                ' Both pickers unchecked means no date condition is applied, which the caption
                ' reports as all quotations.
                lblTrialentry.Text = "All Quotations"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Presets both pickers to the range returned by clsApp.DatePeriod.Current.Month and enables
    ''' both, so a following search gets a two-sided date range.
    ''' </summary>
    Private Sub wp_SetCurrentMonth()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            ' Both dates are filled through ByRef arguments. Nothing is assigned to the pickers
            ' until the call returns, so a failure leaves them untouched.
            Call clsApp.DatePeriod.Current.Month(wdt_from, wdt_To)
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            ' Here the values are set before Checked, while the menu handlers set Checked first.
            ' Either order ends with both pickers enabled on the new dates.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Like every tsmiQ handler, this only loads the period into the pickers and enables both. It
    ''' neither clears the name box nor searches, so the user can still adjust before running the
    ''' filter.
    ''' </summary>
    Private Sub tsmiQPreviousWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousWeek.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            ' The period start and end come back through the two ByRef Date variables and are
            ' copied to the pickers immediately after.
            Call clsApp.DatePeriod.Previous.Week(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same pattern as the previous-week item, with the range taken from
    ''' clsApp.DatePeriod.Previous.Month.
    ''' </summary>
    Private Sub tsmiQPreviousMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousMonth.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Previous.Month(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the previous year's start and end into both pickers and enables them, without running
    ''' a search.
    ''' </summary>
    Private Sub tsmiQPreviousYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQPreviousYear.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Previous.Year(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Today's range comes from clsApp.DatePeriod.Current.Today. Whatever start and end it returns,
    ''' both pickers are checked, so a later search uses a closed range.
    ''' </summary>
    Private Sub tsmiQCurrentToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentToday.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Today(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Loads the current week into both pickers without touching txtDateFilterName, so any name
    ''' text typed earlier still applies to the next search.
    ''' </summary>
    Private Sub tsmiQCurrentWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentWeek.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Week(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same effect as wp_SetCurrentMonth, except that Checked is set before the values here.
    ''' </summary>
    Private Sub tsmiQCurrentMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentMonth.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Month(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the current year's range into the pickers. An exception from the period call leaves
    ''' both pickers unchanged and is only reported.
    ''' </summary>
    Private Sub tsmiQCurrentYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQCurrentYear.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Year(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Forward-looking periods use clsApp.DatePeriod.Next, and are loaded the same way as the
    ''' previous and current ones.
    ''' </summary>
    Private Sub tsmiQNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextWeek.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Next.Week(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads next month's range into both pickers and enables them, with no search triggered.
    ''' </summary>
    Private Sub tsmiQNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextMonth.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Next.Month(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads next year's range into both pickers, leaving the name box and grid as they are.
    ''' </summary>
    Private Sub tsmiQNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQNextYear.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Next.Year(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Financial-year periods use an instance of clsApp.DatePeriod.FinancialYear rather than the
    ''' shared Previous, Current and Next members used elsewhere.
    ''' </summary>
    Private Sub tsmiQFinancialYearPrevious_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQFinancialYearPrevious.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            ' The instance lives only for this With block and is used just to fill the two ByRef
            ' dates.
            With New clsApp.DatePeriod.FinancialYear
                Call .Previous(wdt_from, wdt_To)
            End With
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same instance pattern as the previous financial year, calling Current to fill the range.
    ''' </summary>
    Private Sub tsmiQFinancialYearCurrent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQFinancialYearCurrent.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            With New clsApp.DatePeriod.FinancialYear
                Call .Current(wdt_from, wdt_To)
            End With
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same instance pattern again, calling Next for the following financial year.
    ''' </summary>
    Private Sub tsmiQFinancialYearNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiQFinancialYearNext.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            With New clsApp.DatePeriod.FinancialYear
                Call .Next(wdt_from, wdt_To)
            End With
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Unlike the tsmiQ items, this group clears the name box and searches at once, so the result
    ''' is all quotations in the period with no name condition.
    ''' </summary>
    Private Sub tsmiPreWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreWeek.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Previous.Week(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            ' The name box is cleared before searching so leftover text does not narrow the period
            ' results. This also avoids an earlier invalid entry blocking the search.
            txtDateFilterName.Text = ""
            ' Runs only after both pickers hold their new values and are checked, so the search
            ' sees the complete range.
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the previous month, clears the name filter and searches immediately.
    ''' </summary>
    Private Sub tsmiPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreMonth.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Previous.Month(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the previous year, clears the name filter and searches immediately.
    ''' </summary>
    Private Sub tsmiPreYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPreYear.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Previous.Year(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Today's range is searched immediately with the name filter cleared, giving every quotation
    ''' dated within the range Current.Today returns.
    ''' </summary>
    Private Sub tsmiCurToday_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurToday.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Today(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Current week, name filter cleared, immediate search. Any exception from the period call or
    ''' the search is shown in a message box.
    ''' </summary>
    Private Sub tsmiCurWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurWeek.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Week(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Current month, name filter cleared, immediate search, the same range that wp_SetCurrentMonth
    ''' presets.
    ''' </summary>
    Private Sub tsmiCurMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurMonth.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Month(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Current year, name filter cleared, immediate search. The pickers keep the year range
    ''' afterwards, so later searches reuse it until changed.
    ''' </summary>
    Private Sub tsmiCurYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCurYear.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Current.Year(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Next week, name filter cleared, immediate search, for quotations dated in the coming period.
    ''' </summary>
    Private Sub tsmiNextWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextWeek.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Next.Week(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Next month, name filter cleared, immediate search.
    ''' </summary>
    Private Sub tsmiNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextMonth.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Next.Month(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Next year, name filter cleared, immediate search. This is the last of the immediate-search
    ''' handlers, and all of them share this sequence of picker update, name clear and search.
    ''' </summary>
    Private Sub tsmiNextYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiNextYear.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wdt_from As Date
            Dim wdt_To As Date
            Call clsApp.DatePeriod.Next.Year(wdt_from, wdt_To)
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = wdt_from
            dtpToDate.Value = wdt_To
            txtDateFilterName.Text = ""
            wp_ShowCustomDateFilter()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region
    

End Class
