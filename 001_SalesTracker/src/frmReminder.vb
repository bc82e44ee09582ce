''' <summary>
''' Shows the logged-in employee's due reminders for enquiries with status 0 in a grid. From it the
''' user can snooze reminders, switch them off, or open the follow-up or enquiry form for a lead. On
''' load, wp_Fill loads matching Enquiry rows into dt_Reminder, which is bound to grdReminder, and
''' wp_AddTableStyles then sets up the six columns by position. A cell click stores the row's enqID
''' in wl_enqno, and the single-lead actions check that value before running. Each action writes
''' directly to the Enquiry table and removes the affected rows from dt_Reminder. On closing, the
''' form re-arms frmMain.tmrReminder for the next reminder still due today and releases its
''' ObjectForm reference.
''' </summary>
Public Class frmReminder
    Implements ITransaction

    ''' <summary>
    ''' Backing table for grdReminder. Rows removed here vanish from the grid because the grid is
    ''' bound to this table, not to a copy.
    ''' </summary>
    Dim dt_Reminder As DataTable = New DataTable
    ''' <summary>
    ''' Reminder date and time string built by the snooze routines and written into enqRemindOn. It
    ''' is a field, so the last computed value stays until the next snooze.
    ''' </summary>
    Dim wd_RemindDate As String
    ''' <summary>
    ''' enqID of the lead last clicked in the grid. The value 0 means no lead has been picked yet,
    ''' and the single-lead actions refuse to run while it is 0.
    ''' </summary>
    Dim wl_enqno As Long = 0

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    ''' <summary>
    ''' Builds one query of the form SELECT ... WHERE (A) OR (B) and fills dt_Reminder with the
    ''' result. Group A holds reminders dated today whose time of day is at or before the current
    ''' time. Group B holds reminders dated before today. Both groups also require the reminder flag
    ''' set, the current employee, and status 0. For example, at 10:15 a row reminding at today
    ''' 09:30 matches A, a row at today 11:00 matches neither group, and a row reminding yesterday
    ''' matches B.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_sql As String
        Dim SqlMark As String = String.Empty
        Dim SqlMarkCondition As String = String.Empty
        Dim SqlMarkToday As String = String.Empty
        Dim or_condition As New ClsConditionBuilder

        Try
            ' The order of these six selected columns is the order wp_AddTableStyles labels by
            ' index, so the two must be changed together. The statement ends with an open bracket
            ' that the final concatenation closes.
            SqlMark = "SELECT Enquiry.enqName, Enquiry.enqNextFupRemarks, Enquiry.enqID, Enquiry.enqNextFupDate, " & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " , Enquiry.enqRemindOn  FROM Enquiry WHERE ("
            ' The builder is started with an empty base, so GetQuery returns only the condition
            ' text that is placed inside the brackets.
            or_condition.BaseQuery = SqlMarkCondition
            ' The time of day is compared on its own as HH:mm:ss. The next condition limits this
            ' group to today's date, so together they mean "due earlier today".
            or_condition.Add(ClsFieldParser.FormatTimeField("Enquiry.enqRemindOn", ClsFieldParser.TimeFormat.hhmmss, ":"), ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.TimeType, Format(Now, "HH:mm:ss"), Nothing, False)
            or_condition.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
            or_condition.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
            or_condition.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            or_condition.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)

            SqlMarkCondition = or_condition.GetQuery()

            ' A fresh builder is used so that group A's conditions do not leak into group B.
            or_condition = New ClsConditionBuilder
            SqlMarkToday = String.Empty

            ' Add condition for events which are remindeed before
            or_condition.BaseQuery = SqlMarkToday
            ' Any reminder date strictly before today qualifies whatever its time, so overdue
            ' reminders from earlier days keep showing until they are snoozed or switched off.
            or_condition.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.LesserThan, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
            or_condition.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
            or_condition.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            or_condition.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)

            SqlMarkToday = or_condition.GetQuery

            ' Wraps the two groups as (A) OR (B). The opening bracket for A comes from the end of
            ' SqlMark.
            ls_sql = SqlMark & SqlMarkCondition & ") OR (" & SqlMarkToday & ")"

            ' FillStatement adds rows into dt_Reminder. Callers clear the table first, as Load and
            ' wp_Refresh do, so rows are not duplicated.
            clsDataStore.Access.FillStatement(ls_sql, dt_Reminder)
            grdReminder.DataSource = dt_Reminder

            ' Leaves no row highlighted after binding, so the user must click a row, which sets
            ' wl_enqno, before the single-lead actions will act.
            If dt_Reminder.Rows.Count > 0 Then
                grdReminder.ClearSelection()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

    Private Sub frmReminder_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Pressing Escape asks for confirmation and closes the form only on Yes. The close then runs
    ''' the Closing handler like any other close.
    ''' </summary>
    Private Sub frmReminder_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim wl_Response As Long
        Try
            If e.KeyValue = Keys.Escape Then
                wl_Response = MsgBox("Do you wish to close the window ?", CType(MsgBoxStyle.Question + MsgBoxStyle.YesNo, MsgBoxStyle), "SalesTracker")
                If wl_Response = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Load order matters. The table is cleared and filled before the columns are styled, because
    ''' wp_AddTableStyles indexes Columns(0) to Columns(5), which exist only after the data is
    ''' bound.
    ''' </summary>
    Private Sub frmReminder_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            Me.grdReminder.Size = New System.Drawing.Size(770, 359)

            dt_Reminder.Clear()
            wp_Fill()
            wp_AddTableStyles()
            wp_SetControlEdition()

            ' Preselects the first snooze choice so that Snooze All has a value unless the user
            ' clears the box.
            cmbSnooze.Text = cmbSnooze.Items(0).ToString

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Re-arms the main form's reminder timer for the next reminder still ahead today. The timer is
    ''' disabled during the calculation and re-enabled on both the success and the error path. The
    ''' ObjectForm reference is cleared on both paths too, so a new reminder window can be created
    ''' later.
    ''' </summary>
    Private Sub frmReminder_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim wdt_FindEndTime As DateTime
        Dim dr As DataRow
        Dim dt_ReminderTime As DataTable
        Dim wdt_ReminderOn As DateTime
        Dim wl_MinutesFrom As Long
        Dim or_condition As ClsConditionBuilder
        Dim tmr As System.Windows.Forms.Timer
        Dim sql As String

        Try
            ' Converting the short time string back to DateTime keeps only the hours and minutes
            ' and gives it the default date. That matches the date of the time-only values read
            ' from RemindMeOn below, so DateDiff compares times of day only.
            wdt_FindEndTime = Now.ToShortTimeString()

            '''''''''''''''''''''''''''''''''''''''''''''''''' WINDOW CLOSED
            wl_MinutesFrom = 0
            dt_ReminderTime = New DataTable
            or_condition = New ClsConditionBuilder
            tmr = frmMain.tmrReminder
            tmr.Enabled = False

            ' Selects only the formatted hh:mm reminder time for today's active reminders of this
            ' employee. It is sorted by enqRemindOn so the loop below meets the earliest times
            ' first.
            sql = "SELECT " & ClsFieldParser.FormatTimeField("Enquiry.enqRemindOn", ClsFieldParser.TimeFormat.hhmm, ":") & " as RemindMeOn " & " FROM Enquiry"
            or_condition.BaseQuery = sql
            or_condition.Add(ClsFieldParser.FormatDateField("Enquiry.enqRemindOn", ClsFieldParser.dateformat.yyyyMMdd, "-"), ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, False)
            or_condition.Add("Enquiry.enqIsReminderNeeded", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.BooleanType, True, Nothing, True)
            or_condition.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            or_condition.Add("Enquiry.enqStatus_syscID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)

            sql = or_condition.GetQuery

            sql = sql & " ORDER BY Enquiry.enqRemindOn"
            dt_ReminderTime = clsDataStore.Access.FillStatement(sql)

            If dt_ReminderTime.Rows.Count > 0 Then
                ' Takes the first row, in reminder order, whose time compares greater than the
                ' current time formatted as "HH:mm tt". If no row qualifies, wdt_ReminderOn keeps
                ' its default value.
                For Each dr In dt_ReminderTime.Rows
                    If dr("RemindMeOn") > Format(Now, "HH:mm tt") Then
                        wdt_ReminderOn = dr("RemindMeOn")
                        Exit For
                    End If
                Next
            End If

            ' Holds the number of seconds from now until the chosen reminder. For example, at
            ' 10:15 with the next reminder at 10:40 it is 1500, giving an interval of 1,500,000
            ' ms.
            wl_MinutesFrom = DateDiff(DateInterval.Second, wdt_FindEndTime, wdt_ReminderOn)

            ' When no later reminder was found, or the difference is zero or negative, the timer
            ' falls back to 7,200,000 ms, which is two hours.
            If wl_MinutesFrom <= 0 Then
                tmr.Interval = 120 * 60 * 1000
            Else
                tmr.Interval = (wl_MinutesFrom * 1000)
            End If

            tmr.Enabled = True

            ObjectForm.ObjFrmReminder = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            frmMain.tmrReminder.Enabled = True
            ObjectForm.ObjFrmReminder = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Records the enqID of the current row in wl_enqno. The later actions read this value, so a
    ''' click must come before them. The empty-grid branch also flags the grid with an error icon.
    ''' </summary>
    Private Sub grdReminder_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdReminder.CellClick

        Try
            If grdReminder.Rows.Count = 0 Then
                MsgBox("Please select an Lead", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdReminder, "Please select an Lead")
                Exit Sub
            End If

            ' Reads the column by the name "enqID" from the query, not by position.
            wl_enqno = grdReminder.Item("enqID", grdReminder.CurrentRow.Index).Value()
            ' Clears any earlier "select a lead" error now that a lead is held.
            errProvider.SetError(grdReminder, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Double-clicking a row opens its follow-up details. The lead used is the one stored by the
    ''' CellClick handler, which fires before the double click.
    ''' </summary>
    Private Sub grdReminder_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdReminder.CellDoubleClick
        Try
            If grdReminder.Rows.Count = 0 Then
                MsgBox("Please select an Lead", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdReminder, "Please select an Lead")
                Exit Sub
            End If
            If grdReminder.Rows.Count > 0 Then wp_ShowFollowupDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so it runs only if it is wired up elsewhere.
    ''' </summary>
    Private Sub tsmShowFollowupDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        Try
            wp_ShowFollowupDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmFollowup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmFollowup.Click
        Try
            If grdReminder.Rows.Count = 0 Then
                MsgBox("Please select an Lead", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdReminder, "Please select an Lead")
                Exit Sub
            End If
            If grdReminder.Rows.Count > 0 Then wp_ShowFollowupDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmEnquiry.Click
        Try
            If grdReminder.Rows.Count = 0 Then
                MsgBox("Please select an Lead", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdReminder, "Please select an Lead")
                Exit Sub
            End If
            If grdReminder.Rows.Count > 0 Then wp_ShowEnquiryDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Switches off reminders for the lead held in wl_enqno. An empty grid does nothing.
    ''' </summary>
    Private Sub tsmDonotRemind_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmDonotRemind.Click
        Try
            If grdReminder.Rows.Count > 0 Then wp_DoNotRemind()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Switches off every listed reminder and closes the form, with no confirmation.
    ''' </summary>
    Private Sub btnDoNotRemindAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDoNotRemindAll.Click
        Try
            wp_DoNotRemindAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The numbers passed to wp_SnoozeReminder are codes, not a single unit: 5, 10 and 30 mean
    ''' minutes, 1 means one hour, and 0 means tomorrow at 08:00.
    ''' </summary>
    Private Sub tsm5min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm5min.Click
        Try
            If grdReminder.Rows.Count > 0 Then wp_SnoozeReminder(5)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsm10Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm10Min.Click
        Try
            If grdReminder.Rows.Count > 0 Then wp_SnoozeReminder(10)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsm30Min_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm30Min.Click
        Try
            If grdReminder.Rows.Count > 0 Then wp_SnoozeReminder(30)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsm1hour_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsm1hour.Click
        Try
            If grdReminder.Rows.Count > 0 Then wp_SnoozeReminder(1)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmTomorrow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmTomorrow.Click
        Try
            If grdReminder.Rows.Count > 0 Then wp_SnoozeReminder(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmRefresh.Click
        Try
            wp_Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the combo text to the same snooze codes that wp_SnoozeReminder uses, applies the result
    ''' to every row, then closes the form. If the text matches none of the five labels,
    ''' wl_SnoozeAll stays 0, which selects the tomorrow case.
    ''' </summary>
    Private Sub btnSnoozeAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSnoozeAll.Click
        Dim wl_SnoozeAll As Integer
        Try
            If grdReminder.Rows.Count > 0 Then
                If cmbSnooze.Text = "" Then
                    errProvider.SetError(cmbSnooze, "Please Select Snooze Value.")
                    Exit Sub
                End If

                If cmbSnooze.Text = "5 Minutes" Then
                    wl_SnoozeAll = 5
                ElseIf cmbSnooze.Text = "10 Minutes" Then
                    wl_SnoozeAll = 10
                ElseIf cmbSnooze.Text = "30 Minutes" Then
                    wl_SnoozeAll = 30
                ElseIf cmbSnooze.Text = "1 Hour" Then
                    wl_SnoozeAll = 1
                ElseIf cmbSnooze.Text = "Tomorrow" Then
                    wl_SnoozeAll = 0
                End If

                wp_SnoozeReminderAll(wl_SnoozeAll)

                ' Clears the error and the choice only after the updates have run. An exception
                ' skips these steps and the Close.
                errProvider.SetError(cmbSnooze, "")
                cmbSnooze.Text = ""

                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            wp_Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid from the database. The clear must come before wp_Fill because FillStatement
    ''' adds to the existing rows.
    ''' </summary>
    Private Sub wp_Refresh()
        Try
            dt_Reminder.Clear()
            wp_Fill()
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Opens the follow-up form for wl_enqno and reuses the single instance cached in ObjectForm if
    ''' there is one. The lead number is set before this form closes, and wp_FillByRemind runs after
    ''' the target is shown or activated. Me.Close runs the Closing handler, which re-arms the
    ''' timer, before the other form appears.
    ''' </summary>
    Private Sub wp_ShowFollowupDetails()
        Try
            If wl_enqno = 0 Then
                errProvider.SetError(grdReminder, "Please select Lead")
                Exit Sub
            End If
            If IsNothing(ObjectForm.ObjFrmFollowUp_My) Then
                ObjectForm.ObjFrmFollowUp_My = New frmFollowUp()
                ' A new instance is attached as an MDI child of the main window held in
                ' BasCommon.ow_Main.
                ObjectForm.ObjFrmFollowUp_My.MdiParent = BasCommon.ow_Main
                ObjectForm.ObjFrmFollowUp_My.Remind_EnquiryNo = wl_enqno
                Me.Close()
                ObjectForm.ObjFrmFollowUp_My.CallingFrm = "My"
                ObjectForm.ObjFrmFollowUp_My.Show()
                ObjectForm.ObjFrmFollowUp_My.wp_FillByRemind()

            Else
                ObjectForm.ObjFrmFollowUp_My.Remind_EnquiryNo = wl_enqno
                Me.Close()
                ObjectForm.ObjFrmFollowUp_My.Activate()
                ObjectForm.ObjFrmFollowUp_My.wp_FillByRemind()
                ' The reused form is maximised after it reloads, so it comes back to the front at
                ' full size.
                ObjectForm.ObjFrmFollowUp_My.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the enquiry form for wl_enqno, but only for an employee who is active and allowed to
    ''' assign leads. The query returns empAssignLeads only when both flags are true for gl_EmpID,
    ''' and that value is read as a Boolean. Instance reuse and the Close-then-Show order follow the
    ''' same pattern as wp_ShowFollowupDetails.
    ''' </summary>
    Private Sub wp_ShowEnquiryDetails()
        Dim wb_IsAllEmp As Boolean
        Dim ws_sql As String

        Try

            If wl_enqno = 0 Then
                errProvider.SetError(grdReminder, "Please select Lead")
                Exit Sub
            End If
            ' The boolean literals come from ClsValueParser.BooleanValue, so the text suits
            ' whatever database clsDataStore uses.
            ws_sql = "SELECT empAssignLeads FROM Employee WHERE empAssignLeads=" & ClsValueParser.BooleanValue(True) & " AND empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empID=  " & ObjectForm.gl_EmpID
            wb_IsAllEmp = clsDataStore.Access.GetSingleValue(ws_sql)
            If wb_IsAllEmp = False Then
                MsgBox("You are not allowed to enter Leads." & vbCrLf & "Please contact Galbetia Team", MsgBoxStyle.Information, "SalesTracker")
            Else
                If IsNothing(ObjectForm.ObjFrmNewEnquiry_My) Then
                    ObjectForm.ObjFrmNewEnquiry_My = New frmNewEnquiry()
                    ObjectForm.ObjFrmNewEnquiry_My.MdiParent = BasCommon.ow_Main
                    ObjectForm.ObjFrmNewEnquiry_My.CallingFrm = "My"
                    ObjectForm.ObjFrmNewEnquiry_My.Remind_EnquiryNo = wl_enqno
                    Me.Close()
                    ObjectForm.ObjFrmNewEnquiry_My.Show()
                    ObjectForm.ObjFrmNewEnquiry_My.wp_FillByRemind()
                Else
                    ObjectForm.ObjFrmNewEnquiry_My.Remind_EnquiryNo = wl_enqno
                    Me.Close()
                    ObjectForm.ObjFrmNewEnquiry_My.Activate()
                    ObjectForm.ObjFrmNewEnquiry_My.wp_FillByRemind()
                    ObjectForm.ObjFrmNewEnquiry_My.WindowState = FormWindowState.Maximized
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the reminder flag in the database, then drops every dt_Reminder row with the same
    ''' enqID, so the grid updates without a new query.
    ''' </summary>
    Private Sub wp_DoNotRemind()
        Dim ws_sql As String

        Try
            If wl_enqno = 0 Then
                errProvider.SetError(grdReminder, "Please select enquiry")
                Exit Sub
            End If

            ws_sql = "UPDATE Enquiry SET enqIsReminderNeeded=0 WHERE enqID=" & wl_enqno
            clsDataStore.Access.UpdateStatement(ws_sql)
            ' Select returns an array, so rows can be removed from the table while this loop runs
            ' over that array.
            For Each wdr_Row As DataRow In dt_Reminder.Select("enqID=" & wl_enqno)
                dt_Reminder.Rows.Remove(wdr_Row)
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ws_sql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Issues one UPDATE per grid row, using each row's enqID cell. It then empties the table and
    ''' closes the form, which re-arms the timer through the Closing handler.
    ''' </summary>
    Private Sub wp_DoNotRemindAll()

        Dim ws_sql As String
        Dim wdgr_Row As DataGridViewRow

        Try
            For Each wdgr_Row In grdReminder.Rows
                ws_sql = "UPDATE Enquiry SET enqIsReminderNeeded=0 WHERE enqID=" & wdgr_Row.Cells("enqID").Value
                clsDataStore.Access.UpdateStatement(ws_sql)
            Next

            dt_Reminder.Clear()
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ws_sql = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Pushes the current row's reminder forward by the chosen amount and removes that row from the
    ''' grid. The wl_enqno check only confirms that a row was clicked. The UPDATE itself takes its
    ''' enqID from grdReminder.CurrentRow.
    ''' </summary>
    Private Sub wp_SnoozeReminder(ByVal SnoozeValue As Integer)
        Dim wdt_NextTime As DateTime
        Dim ws_sql As String

        Try
            If wl_enqno = 0 Then
                errProvider.SetError(grdReminder, "Please select enquiry")
                Exit Sub
            End If

            ws_sql = ""
            ' This default date-only value is replaced by each Case. A code outside 0, 1, 5, 10
            ' and 30 leaves it as today's date with no time part.
            wd_RemindDate = Format(Now.Date, "yyyy-MM-dd")

            Select Case SnoozeValue
                Case 5
                    ' Rebuilds the current moment without its seconds by re-parsing the short time
                    ' string. For example, 14:37:52 becomes 14:37, and 5 minutes later gives
                    ' 14:42.
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddMinutes(5)
                    ' Stored as yyyy-MM-dd followed by the culture's short time, so the stored
                    ' time text follows the machine's regional settings. Adding minutes across
                    ' midnight moves the date correctly, because the addition is done on a full
                    ' DateTime.
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 10
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddMinutes(10)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 30
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddMinutes(30)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 1
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddHours(1)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 0
                    ' The string "08:00" converts to a DateTime whose time part is eight in the
                    ' morning. Only that time part is used, joined to tomorrow's date below.
                    wdt_NextTime = "08:00"
                    wd_RemindDate = Format(DateAdd(DateInterval.Day, 1, Now.Date), "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
            End Select

            ws_sql = "UPDATE Enquiry SET enqRemindOn='" & wd_RemindDate & "' WHERE enqID=" & grdReminder.Item("enqID", grdReminder.CurrentRow.Index).Value()
            clsDataStore.Access.UpdateStatement(ws_sql)
            ' Removes the row through its DataRowView from the bound table, so the grid drops it
            ' without a refetch.
            dt_Reminder.Rows.Remove(CType(grdReminder.CurrentRow.DataBoundItem, DataRowView).Row)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ws_sql = ""
        End Try
    End Sub

    ''' <summary>
    ''' Works out one target time with the same codes as wp_SnoozeReminder and writes it to every
    ''' listed enquiry, so all snoozed reminders share the same time. It then empties the table. The
    ''' caller, btnSnoozeAll_Click, closes the form.
    ''' </summary>
    Private Sub wp_SnoozeReminderAll(ByVal SnoozeValue As Integer)
        Dim wdt_NextTime As DateTime
        Dim ws_sql As String
        Dim wdgr_Row As DataGridViewRow
        Try

            ws_sql = ""
            wd_RemindDate = Format(Now.Date, "yyyy-MM-dd")

            Select Case SnoozeValue
                Case 5
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddMinutes(5)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 10
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddMinutes(10)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 30
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddMinutes(30)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 1
                    wdt_NextTime = Now.Date.Add(CType(Now.ToShortTimeString(), DateTime).TimeOfDay)
                    wdt_NextTime = wdt_NextTime.AddHours(1)
                    wd_RemindDate = Format(wdt_NextTime, "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
                Case 0
                    wdt_NextTime = "08:00"
                    wd_RemindDate = Format(DateAdd(DateInterval.Day, 1, Now.Date), "yyyy-MM-dd") & " " & FormatDateTime(wdt_NextTime, DateFormat.ShortTime)
            End Select

            ' Each grid row gets its own UPDATE. If one fails, the rows before it keep the new
            ' time and the rest are skipped, because the loop stops at the Catch.
            For Each wdgr_Row In grdReminder.Rows
                ws_sql = "UPDATE Enquiry SET enqRemindOn='" & wd_RemindDate & "' WHERE enqID=" & wdgr_Row.Cells("enqID").Value
                clsDataStore.Access.UpdateStatement(ws_sql)
            Next

            dt_Reminder.Clear()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            ws_sql = ""
        End Try
    End Sub


    ''' <summary>
    ''' Sets headers, widths and read-only state by column index. Index 0 is the customer name and
    ''' index 5 is enqRemindOn, matching the SELECT order in wp_Fill. It must run after the grid is
    ''' bound, or Columns(n) does not yet exist.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdReminder.ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, Drawing.FontStyle.Bold, GraphicsUnit.Point)
            With grdReminder
                .Columns(0).HeaderText = "Customer" : .Columns(0).ReadOnly = True : .Columns(0).Resizable = DataGridViewTriState.True : .Columns(0).Width = 140 : .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).HeaderText = "Remarks" : .Columns(1).ReadOnly = True : .Columns(1).Resizable = DataGridViewTriState.True : .Columns(1).Width = 200 : .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Lead No" : .Columns(2).ReadOnly = True : .Columns(2).Resizable = DataGridViewTriState.True : .Columns(2).Width = 80 : .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Date" : .Columns(3).ReadOnly = True : .Columns(3).Resizable = DataGridViewTriState.True : .Columns(3).Width = 100 : .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).HeaderText = "Time" : .Columns(4).ReadOnly = True : .Columns(4).Resizable = DataGridViewTriState.True : .Columns(4).Width = 80 : .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).HeaderText = "Reminder On" : .Columns(5).ReadOnly = True : .Columns(5).Resizable = DataGridViewTriState.True : .Columns(5).Width = 150 : .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Adjusts the menus for the product edition read from modLogin. Edition 6 hides the GoTo menu
    ''' and collapses the context menu. Edition 4 and all others are left as designed.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case modLogin.lg_Edition
                Case 4

                Case 6
                    ContextMenuReminder.Width = 0
                    tsmGoTo.Visible = False

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared background colour from BasCommon to the form and its tool strip.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            TlStrip.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent because the context menu is created
        ' there.
        Me.ContextMenuReminder.Renderer = New ClsToolbarRenderer

    End Sub
End Class
