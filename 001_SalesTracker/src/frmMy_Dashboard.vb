''' <summary>
''' Builds a dashboard of sales statistics, grids, a chart and a follow-up calendar for the employee
''' in ObjectForm.gl_EmpID, and every query here filters on that employee. On load, wp_DataTable
''' builds the odt_Followup schema, wl_Year and wi_Month are seeded from today, and then
''' wp_FillMyDashBoard and wp_Retrieve run. Scrolling umvmMonth moves those month fields, highlights
''' follow-up dates and refills the statistics. Clicking a day reloads udvDay's appointments for
''' umvmMonth's active day. Clicking an appointment stores its enquiry in wl_EnqID, which the
''' follow-up menu item passes to the shared follow-up form.
''' </summary>
Public Class frmMy_Dashboard
    Implements IMaster

    ''' <summary>
    ''' Month that wp_FillMyDashBoard reports on. It is set from today on load and from the month
    ''' view's new first month on each scroll.
    ''' </summary>
    Dim wl_Year As Long, wi_Month As Integer
    ''' <summary>
    ''' Follow-ups of the active day, with columns defined by wp_DataTable. Its primary key
    ''' EFStaticID is also each appointment's DataKey, which links udvDay back to these rows.
    ''' </summary>
    Dim odt_Followup As New DataTable()
    ''' <summary>
    ''' Captured when the form is built; only used to seed wl_Year and wi_Month on load.
    ''' </summary>
    Dim dt_Date As Date = Today
    ''' <summary>
    ''' wl_StaticID holds the DataKey of the appointment picked in udvDay, 0 meaning none; wl_EnqID
    ''' holds that row's enqID for wp_ShowFollowupDetails.
    ''' </summary>
    Dim wl_StaticID As Long, wl_EnqID As Long
    ''' <summary>
    ''' Loop variable of udvDay_Click, kept at class level.
    ''' </summary>
    Dim OAppointment As Infragistics.Win.UltraWinSchedule.Appointment
    ''' <summary>
    ''' The body is empty, so it returns the default False.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function
    ''' <summary>
    ''' wp_Add, wp_Delete and wp_Edit have empty bodies; no record is added, edited or deleted from
    ''' this form.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub
    ''' <summary>
    ''' Empties the day's follow-up rows and udvDay's appointments. wp_Retrieve calls this first, so
    ''' reloading a day replaces its appointments rather than adding to them.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            ' Clear removes rows only, so the columns and primary key built by wp_DataTable stay
            ' in place for the next fill.
            odt_Followup.Clear()
            udvDay.CalendarInfo.Appointments.Clear()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub
    ''' <summary>
    ''' Fills four grids and the open-enquiry chart with separate queries for the current employee.
    ''' Column widths are set by index, so they follow the order of the aliased columns in each
    ''' SELECT.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim odt_Data As New DataTable, str_Qry As String, lcls_cond As New ClsConditionBuilder
        Try
            str_Qry = "SELECT Enquiry.enqID AS [Enquiry No],Enquiry.enqName AS [Customer], " & _
                        "Enquiry.enqNextFupDate AS [Followup Date],Enquiry.enqNextFupRemarks AS [Followup Remarks] FROM Enquiry " & _
                        "LEFT JOIN Customer ON Customer.cusID = Enquiry.cusID WHERE enqStatus_syscID = 0 "

            ' The base query ends with an open WHERE on status 0; the builder appends the employee
            ' and date conditions, and GetQuery returns the finished text.
            lcls_cond.BaseQuery = str_Qry
            lcls_cond.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ' Keeps follow-ups due on or before today: with today the 15th, a follow-up due on the
            ' 10th or the 15th is listed, and one due on the 16th is not.
            lcls_cond.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Today, Nothing, True)
            str_Qry = lcls_cond.GetQuery

            ' The one-argument FillStatement returns a table, which is bound directly.
            grdPFFollowup.DataSource = clsDataStore.Access.FillStatement(str_Qry)
            With grdPFFollowup
                ' Indexes 0 to 3 match Enquiry No, Customer, Followup Date and Followup Remarks.
                .Columns(0).Width = 85
                .Columns(1).Width = 120
                .Columns(2).Width = 120
                .Columns(3).Width = 120
            End With

            ' Takes the ten highest enqIDs as the most recent enquiries.
            str_Qry = "SELECT TOP 10 enqID AS [Enquiry No],enqDate AS [Date],Enquiry.enqName AS [Customer], " & _
                        "Enquiry.enqContactPerson AS [Contact Person] FROM Enquiry " & _
                        " LEFT JOIN Customer ON Customer.cusID = Enquiry.cusID" & _
                        " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & _
                        " ORDER BY enqID DESC"

            grdRecEnq.DataSource = clsDataStore.Access.FillStatement(str_Qry)
            With grdRecEnq
                .Columns(0).Width = 85
                .Columns(1).Width = 80
                .Columns(2).Width = 150
                .Columns(3).Width = 150
            End With

            ' Open enquiries grouped by type name, with a count per group and a constant 0.01 as a
            ' third column. wp_FillMyDashBoard runs the same query for the chart.
            str_Qry = "SELECT usrChild.usrcName,COUNT(enqType_usrcID) AS [Count],0.01 AS [%]   FROM Enquiry " & _
                      " LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID " & _
                      "WHERE enqStatus_syscID = 0 AND Enquiry.empID = " & ObjectForm.gl_EmpID & _
                      " GROUP BY usrcName "
            clsDataStore.Access.FillStatement(str_Qry, odt_Data)
            ' An empty result clears the source and shows the empty-chart text instead of binding
            ' a table with no rows.
            If odt_Data.Rows.Count > 0 Then
                ucOpenEnq.DataSource = odt_Data
            Else
                ucOpenEnq.DataSource = Nothing
                ucOpenEnq.EmptyChartText = "Data not available"
            End If

            ' A new table is used so the document rows are not merged into the table still bound
            ' to ucOpenEnq.
            odt_Data = New DataTable

            ' Attachments, FTP entries and links are merged with UNION ALL. TOP 10 applies to each
            ' branch separately, so the grid can receive up to 30 rows.
            str_Qry = "SELECT TOP 10 EnquiryAttachment.enqID AS [Enquiry No],eaDate AS [Date], usrChild.usrcName AS [Type],eaRemarks AS [Remarks]" & _
                " FROM (EnquiryAttachment " & _
                " LEFT JOIN usrChild ON usrChild.usrcID = EnquiryAttachment.eaType_usrcID )" & _
                " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryAttachment.enqID" & _
                " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & _
                " UNION ALL SELECT TOP 10 EnquiryFTP.enqID AS [Enquiry No],efDate AS [Date], usrChild.usrcName AS [Type],efRemarks AS [Remarks]" & _
                " FROM (EnquiryFTP " & _
                " LEFT JOIN usrChild ON usrChild.usrcID = EnquiryFTP.efType_usrcID )" & _
                " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryFTP.enqID" & _
                " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & _
                " UNION ALL SELECT TOP 10 EnquiryLink.enqID AS [Enquiry No],elDate AS [Date], usrChild.usrcName AS [Type],elRemarks AS [Remarks]" & _
                " FROM (EnquiryLink " & _
                " LEFT JOIN usrChild ON usrChild.usrcID = EnquiryLink.elType_usrcID )" & _
                " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryLink.enqID" & _
                " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & ""
            clsDataStore.Access.FillStatement(str_Qry, odt_Data)
            ' Sorting is done on the client across all merged rows, newest date first. The grid
            ' bound to the table shows this default view.
            odt_Data.DefaultView.Sort = "Date DESC"
            grdRecentDoc.DataSource = odt_Data
            With grdRecentDoc
                .Columns(0).Width = 85
                .Columns(1).Width = 110
                .Columns(2).Width = 120
                .Columns(3).Width = 120
            End With

            ' Status 1 enquiries, the ten with the latest enqStatusDate, showing enqBookedAmount.
            str_Qry = "SELECT TOP 10 enquiry.enqID AS [Enquiry No],Enquiry.enqStatusDate AS [Booked Date], " & _
                      "Enquiry.enqName AS [Customer],enqBookedAmount AS [Amount] FROM Enquiry " & _
                      "LEFT JOIN Customer ON Customer.cusID = Enquiry.cusID " & _
                      "WHERE enqstatus_syscID = 1 AND Enquiry.empID = " & ObjectForm.gl_EmpID & _
                      " ORDER BY Enquiry.enqStatusDate DESC"
            grdRBEnquiry.DataSource = clsDataStore.Access.FillStatement(str_Qry)
            With grdRBEnquiry
                .Columns(0).Width = 85
                .Columns(1).Width = 100
                .Columns(2).Width = 150
                .Columns(3).Width = 100
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Loads the follow-ups of umvmMonth's active day into odt_Followup and turns each one into a
    ''' locked appointment in udvDay at its follow-up time.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim lcls_Cond As New ClsConditionBuilder, str_Qry As String, lstr_Time As String
        Dim odr_Data As DataRow, oAppointments As Infragistics.Win.UltraWinSchedule.Appointment
        Try
            Me.wp_Clear()
            ' ClsFieldParser formats the time column as hh:mm text aliased NextFupTime, which
            ' fills odt_Followup's Date-typed column of that name.
            str_Qry = "SELECT Enquiry.enqID,Enquiry.enqNextFupDate," & _
                      ClsFieldParser.FormatTimeField("enqNextfupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [NextFupTime]" & _
                       ",enqName FROM Enquiry " & _
                      " WHERE enqStatus_syscID = 0 "
            lcls_Cond.BaseQuery = str_Qry
            lcls_Cond.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ' Equality on the active day's date, so only that one day's follow-ups load.
            lcls_Cond.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, Me.umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)
            str_Qry = lcls_Cond.GetQuery
            clsDataStore.Access.FillStatement(str_Qry, odt_Followup)
            ' If the first row has no time, the method leaves before building any appointments, so
            ' the day view stays empty for that day.
            If odt_Followup.Rows.Count > 0 AndAlso odt_Followup.Rows(0).IsNull("NextFupTime") Then Exit Sub
            For Each odr_Data In odt_Followup.Rows
                lstr_Time = odr_Data("NextFupTime")
                odr_Data("NextFupTime") = odr_Data("NextFupTime")
                ' Start and end are the same instant, so each appointment has zero length.
                oAppointments = New Infragistics.Win.UltraWinSchedule.Appointment(CDate(odr_Data("NextFupTime")), CDate(odr_Data("NextFupTime")))
                oAppointments.Subject = odr_Data("enqName")
                ' DataKey carries the row's EFStaticID, which udvDay_Click passes to Rows.Find to
                ' get back to this row.
                oAppointments.DataKey = odr_Data("EFStaticID")
                ' Locking keeps the user from dragging or editing the appointment in the day view.
                oAppointments.Locked = True
                ' Add returns the new appointment, so its bar colour is set in the same statement.
                udvDay.CalendarInfo.Appointments.Add(oAppointments).BarColor = Color.DarkGray
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Releases ObjectForm's reference to this dashboard when it closes.
    ''' </summary>
    Private Sub frmMy_Dashboard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ObjectForm.ObjFrmMyDashboard = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters here. wp_DataTable must build odt_Followup before wp_Retrieve fills it, and
    ''' wl_Year and wi_Month must be set before wp_FillMyDashBoard passes them to Date.DaysInMonth.
    ''' </summary>
    Private Sub frmMy_Dashboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' The wait cursor is reset after the Try block, so it returns to an arrow even after an
        ' error has been shown.
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.wp_DataTable()
            wl_Year = dt_Date.Year
            wi_Month = dt_Date.Month
            Me.wp_FillMyDashBoard()
            Me.wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Raised when the chart cannot use its data. It replaces the chart's message with centred,
    ''' dark-grey, 12-point bold text.
    ''' </summary>
    Private Sub ucOpenEnq_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucOpenEnq.InvalidDataReceived
        Try
            e.Text = "Data Not Available."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Best fit is turned off so the fixed 12-point font set above is kept.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Takes the year and month of the month about to become first, highlights that month's
    ''' follow-up dates and recalculates the statistics for it. The day view is not reloaded here.
    ''' </summary>
    Private Sub umvmMonth_BeforeMonthScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthScrollEventArgs) Handles umvmMonth.BeforeMonthScroll
        Try
            wl_Year = e.NewFirstMonth.Year.YearNumber
            wi_Month = e.NewFirstMonth.MonthNumber
            wp_PenidingForFollowup(wi_Month, wl_Year)
            Me.wp_FillMyDashBoard()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Moves the month view back one month, then reloads udvDay for whatever day is active
    ''' afterwards.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NavigatePreviousMonth)
            Me.wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves the month view forward one month, then reloads udvDay for the active day.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NavigateNextMonth)
            Me.wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Refreshes the statistics for the stored month and the day view for the newly active day.
    ''' </summary>
    Private Sub umvmMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles umvmMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.wp_FillMyDashBoard()
            Me.wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Records which follow-up is picked in the day view. With no appointment selected, wl_StaticID
    ''' stays 0 and the follow-up menu item is disabled.
    ''' </summary>
    Private Sub udvDay_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles udvDay.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lng_Index As Long, odr_Data As DataRow
            wl_StaticID = 0
            ' Only the first selected appointment counts; the loop ends after one pass.
            For Each OAppointment In udvDay.CalendarInfo.SelectedAppointments.All
                wl_StaticID = OAppointment.DataKey
                Exit For
            Next
            If wl_StaticID = 0 Then
                tsmiFollowup.Enabled = False
            Else
                tsmiFollowup.Enabled = True
            End If
            ' Looks the row up by the EFStaticID primary key. For 0 no row matches, because keys
            ' start at 1, so Find gives Nothing and IndexOf gives -1.
            odr_Data = odt_Followup.Rows.Find(wl_StaticID)
            lng_Index = odt_Followup.Rows.IndexOf(odr_Data)
            If lng_Index = -1 Then
                ' Exit Try skips the rest of the block and leaves wl_EnqID holding its previous
                ' value; the cursor is still reset below.
                Exit Try
            End If
            ' Stores the enquiry that tsmiFollowup_Click will open.
            wl_EnqID = odt_Followup.Rows(lng_Index).Item("enqID")
            If odt_Followup.Rows.Count = 0 Then
                MsgBox("Their is no Task!", MsgBoxStyle.Information, "SalesTracker")
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Opens the follow-up screen for wl_EnqID. The item is enabled only after udvDay_Click has
    ''' found a selected appointment.
    ''' </summary>
    Private Sub tsmiFollowup_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFollowup.Click
        Try
            Me.wp_ShowFollowupDetails()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared gc_BackColor to the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.tsDashboard.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the month statistics for wl_Year and wi_Month: the chart, five "count/amount"
    ''' boxes, a document count, and the list of open enquiries that have no next follow-up date.
    ''' </summary>
    Private Sub wp_FillMyDashBoard()
        Dim lcls_OpenEnq As New ClsConditionBuilder, lstr_Qry As String, lt_Days As Long
        Dim lcls_EnqFTP As New ClsConditionBuilder
        Dim lcls_EnqLink As New ClsConditionBuilder, odr_Data As DataRow
        Dim lstr_EnqAttach As String, lstr_FTAttach As String, lstr_EnqLinkAttach As String
        Dim odt_Doc As New DataTable, odt_Data As New DataTable, lstr_CustName As String
        Try
            'Calculating total number of days on input date 
            lt_Days = Date.DaysInMonth(wl_Year, wi_Month)
            lstr_Qry = "SELECT usrChild.usrcName,COUNT(enqType_usrcID) AS [Count],0.01 AS [%]   FROM Enquiry " & _
                      " LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID " & _
                      "WHERE enqStatus_syscID = 0 AND Enquiry.empID = " & ObjectForm.gl_EmpID & _
                      " GROUP BY usrcName "
            clsDataStore.Access.FillStatement(lstr_Qry, odt_Data)
            If odt_Data.Rows.Count > 0 Then
                ucOpenEnq.DataSource = odt_Data
            Else
                ucOpenEnq.DataSource = Nothing
                ucOpenEnq.EmptyChartText = "Data not available"
            End If

            'Query to fetch Open statistic data from Enquiry table 
            lstr_Qry = "SELECT " & _
                        ClsFieldParser.ConvertToString("COUNT(enqID)") & " + '/' + " & _
                        ClsFieldParser.ConvertToString("" & ClsFieldParser.FieldIsNull("SUM(enqAmount)", "0")) & _
                        " FROM Enquiry WHERE enqStatus_syscID = 0  AND empID = " & ObjectForm.gl_EmpID
            ' This box has no date condition, so it covers all of the employee's status 0
            ' enquiries. A DBNull result shows as empty text.
            txtOpen.Text = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(lstr_Qry)), "", clsDataStore.Access.GetSingleValue(lstr_Qry))


            'Query to fetch New statistic data from Enquiry table 
            lcls_OpenEnq = New ClsConditionBuilder
            lstr_Qry = "SELECT " & _
                         ClsFieldParser.ConvertToString("COUNT(enqID)") & " + '/' + " & _
                         ClsFieldParser.ConvertToString("" & ClsFieldParser.FieldIsNull("SUM(enqAmount)", "0")) & _
                         " FROM Enquiry WHERE empID = " & ObjectForm.gl_EmpID & " "
            lcls_OpenEnq.BaseQuery = lstr_Qry
            ' New enquiries are those whose enqDate falls in the month, whatever their status. The
            ' bounds are built as year/month/day strings, for example 2024/3/01 to 2024/3/31.
            lcls_OpenEnq.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            lstr_Qry = lcls_OpenEnq.GetQuery
            txtNew.Text = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(lstr_Qry)), "", clsDataStore.Access.GetSingleValue(lstr_Qry))


            'Query to fetch Booked statistic data from Enquiry table 
            lcls_OpenEnq = New ClsConditionBuilder
            lstr_Qry = "SELECT " & _
                        ClsFieldParser.ConvertToString("COUNT(enqID)") & " + '/' + " & _
                         ClsFieldParser.ConvertToString("" & ClsFieldParser.FieldIsNull("SUM(enqBookedAmount)", "0")) & _
                        " FROM Enquiry WHERE enqStatus_syscID = 1  AND empID = " & ObjectForm.gl_EmpID & ""
            lcls_OpenEnq.BaseQuery = lstr_Qry
            ' Status 1 enquiries dated by enqStatusDate within the month; the sum uses
            ' enqBookedAmount, not enqAmount.
            lcls_OpenEnq.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            lstr_Qry = lcls_OpenEnq.GetQuery
            txtBooked.Text = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(lstr_Qry)), "", clsDataStore.Access.GetSingleValue(lstr_Qry))


            'Query to fetch lost statistic data from Enquiry table 
            lcls_OpenEnq = New ClsConditionBuilder
            lstr_Qry = "SELECT " & _
                         ClsFieldParser.ConvertToString("COUNT(enqID)") & " + '/' + " & _
                         ClsFieldParser.ConvertToString("" & ClsFieldParser.FieldIsNull("SUM(enqAmount)", "0")) & _
                         " FROM Enquiry WHERE enqStatus_syscID = 2  AND empID = " & ObjectForm.gl_EmpID & ""
            lcls_OpenEnq.BaseQuery = lstr_Qry
            ' Status 2 enquiries whose enqStatusDate falls within the month.
            lcls_OpenEnq.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            lstr_Qry = lcls_OpenEnq.GetQuery
            txtLost.Text = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(lstr_Qry)), "", clsDataStore.Access.GetSingleValue(lstr_Qry))


            'Query to fetch Cancelled statistic data from Enquiry table 
            lcls_OpenEnq = New ClsConditionBuilder
            lstr_Qry = "SELECT " & _
                         ClsFieldParser.ConvertToString("COUNT(enqID)") & " + '/' + " & _
                         ClsFieldParser.ConvertToString("" & ClsFieldParser.FieldIsNull("SUM(enqAmount)", "0")) & _
                         " FROM Enquiry WHERE enqStatus_syscID = 3  AND empID = " & ObjectForm.gl_EmpID & ""
            lcls_OpenEnq.BaseQuery = lstr_Qry
            ' Status 3 enquiries whose enqStatusDate falls within the month.
            lcls_OpenEnq.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            lstr_Qry = lcls_OpenEnq.GetQuery
            txtCancelled.Text = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(lstr_Qry)), "", clsDataStore.Access.GetSingleValue(lstr_Qry))


            'Calculating documents number which are recently updated


            lcls_OpenEnq = New ClsConditionBuilder
            ' A builder with an empty base query, so GetQuery gives just the date condition, which
            ' is spliced after " AND " in the document query below.
            lstr_EnqAttach = ""
            lcls_OpenEnq.BaseQuery = lstr_EnqAttach
            ' Attachments are filtered on the enquiry's enqDate, while FTP entries and links below
            ' use their own efDate and elDate.
            lcls_OpenEnq.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            lstr_EnqAttach = lcls_OpenEnq.GetQuery

            lcls_EnqFTP = New ClsConditionBuilder
            lstr_FTAttach = ""
            lcls_EnqFTP.BaseQuery = lstr_FTAttach
            lcls_EnqFTP.Add("efDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            ' The condition for FTP entries, on efDate within the month.
            lstr_FTAttach = lcls_EnqFTP.GetQuery

            lcls_EnqLink = New ClsConditionBuilder
            lstr_EnqLinkAttach = ""
            lcls_EnqLink.BaseQuery = lstr_EnqLinkAttach
            lcls_EnqLink.Add("elDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, wl_Year & "/" & wi_Month & "/" & "01", wl_Year & "/" & wi_Month & "/" & lt_Days, True)
            ' The condition for links, on elDate within the month.
            lstr_EnqLinkAttach = lcls_EnqLink.GetQuery

            'Query to fetch documents 
            lstr_Qry = "SELECT COUNT(eaID) AS [Count] " & _
                       " FROM (EnquiryAttachment " & _
                       " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryAttachment.enqID) " & _
                       " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                       " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & _
                       " AND " & lstr_EnqAttach & _
                       " UNION ALL " & _
                       " SELECT COUNT(efID) AS [Count] " & _
                       " FROM(EnquiryFTP " & _
                       " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryFTP.enqID )" & _
                       " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                       " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & _
                       " AND " & lstr_FTAttach & _
                      " UNION ALL " & _
                      " SELECT COUNT(elID) AS [Count] " & _
                      " FROM (EnquiryLink " & _
                      " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryLink.enqID) " & _
                      " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                      " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & _
                      " AND " & lstr_EnqLinkAttach & ""

            clsDataStore.Access.FillStatement(lstr_Qry, odt_Doc)
            If odt_Doc.Rows.Count > 0 Then
                ' Adds up the three counts; for example 2, 0 and 3 give 5. If no rows come back,
                ' the box keeps its previous text.
                txtDocument.Text = odt_Doc.Compute("SUM(Count)", "")
            End If

            'Query to fetch followups which are need to do 
            odt_Data = New DataTable
            ' Open enquiries that have no next follow-up date set yet.
            lstr_Qry = "SELECT enqID,enqName " & _
                       " FROM Enquiry " & _
                       " WHERE enqNextfupDate IS NULL AND enqStatus_syscID = 0 " & _
                       " AND Enquiry.empID = " & ObjectForm.gl_EmpID
            clsDataStore.Access.FillStatement(lstr_Qry, odt_Data)
            For Each odr_Data In odt_Data.Rows
                ' Rewrites enqName in place as display text. For example, enqID 57 for customer X
                ' becomes "Enquiry No. 57 of X". The ID is still available through ValueMember.
                lstr_CustName = "Enquiry No. " & CStr(odr_Data("enqID")) & " of " & odr_Data("enqName")
                odr_Data("enqName") = lstr_CustName
            Next
            lstEnquiry.DataSource = odt_Data
            lstEnquiry.DisplayMember = "enqName"
            lstEnquiry.ValueMember = "enqID"
            If lstEnquiry.Items.Count > 0 Then
                ' Clears the automatic selection that binding makes, so no enquiry starts out
                ' selected.
                lstEnquiry.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shows in bold dark magenta every day of the given month that has an open follow-up, through
    ''' uclMyDashboard's per-day appearance.
    ''' </summary>
    Private Sub wp_PenidingForFollowup(ByVal Mnth As Integer, ByVal Year As Long)
        ' A single Appearance object is shared by every highlighted day.
        Dim lcls_FromDate As New ClsConditionBuilder, lstr_Qry As String, lod_Data As DataTable, od_FupDate As Date, lod_Row As DataRow, lapp_Dates As New Infragistics.Win.Appearance
        Try
            lod_Data = New DataTable
            ' MONTH() and YEAR() restrict the rows to the month being scrolled to. A NULL
            ' enqNextFupDate cannot match them, so each returned row has a date.
            lstr_Qry = "SELECT Enquiry.enqNextFupDate " & _
                      " FROM Enquiry LEFT JOIN Customer ON Customer.cusID = Enquiry.cusID " & _
                      "WHERE enqStatus_syscID = 0 AND " & _
                      " MONTH(enqNextFupDate) = " & Mnth & " AND YEAR(enqNextFupDate) = " & Year
            lcls_FromDate.BaseQuery = lstr_Qry
            lcls_FromDate.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            lstr_Qry = lcls_FromDate.GetQuery
            clsDataStore.Access.FillStatement(lstr_Qry, lod_Data)
            For Each lod_Row In lod_Data.Rows
                ' The same two properties are set on the shared appearance on every pass.
                lapp_Dates.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                lapp_Dates.ForeColor = Color.DarkMagenta
                od_FupDate = lod_Row("enqNextFupDate")
                ' DaysOfYearLook is indexed by the follow-up date, so several follow-ups on one
                ' day just reassign the same appearance.
                uclMyDashboard.DaysOfYearLook(od_FupDate).Appearance = lapp_Dates
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Defines odt_Followup's columns with the names that wp_Retrieve's query uses for its aliases,
    ''' so the fill lands in these typed columns. This must run before the first wp_Retrieve.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Followup = New DataTable
            odt_Followup.Columns.Add().ColumnName = "EFStaticID"
            odt_Followup.Columns("EFStaticID").DataType = GetType(Long)
            ' The primary key is what lets udvDay_Click call Rows.Find with an appointment's
            ' DataKey.
            odt_Followup.PrimaryKey = New DataColumn() {odt_Followup.Columns("EFStaticID")}
            odt_Followup.Columns("EFStaticID").AutoIncrement = True
            ' Keys start at 1, so no row gets 0, the value udvDay_Click uses to mean nothing is
            ' selected.
            odt_Followup.Columns("EFStaticID").AutoIncrementSeed = 1
            odt_Followup.Columns.Add().ColumnName = "enqID"
            odt_Followup.Columns("enqID").DataType = GetType(Long)
            ' enqID defaults to 0 and enqName to empty text for rows that come without them.
            odt_Followup.Columns("enqID").DefaultValue = 0
            odt_Followup.Columns.Add().ColumnName = "enqNextFupDate"
            odt_Followup.Columns("enqNextFupDate").DataType = GetType(Date)
            odt_Followup.Columns.Add().ColumnName = "NextFupTime"
            odt_Followup.Columns("NextFupTime").DataType = GetType(Date)
            odt_Followup.Columns.Add().ColumnName = "enqName"
            odt_Followup.Columns("enqName").DataType = GetType(String)
            odt_Followup.Columns("enqName").DefaultValue = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Opens the follow-up screen on the lead of the appointment picked in udvDay (wl_EnqID), as
    ''' frmReminder does; the calendar stays open.
    ''' </summary>
    Private Sub wp_ShowFollowupDetails()
        Try
            ' The first call creates the follow-up form as an MDI child and shows it. Later calls
            ' reuse the open instance, point it at the new enquiry and maximise it.
            If IsNothing(ObjectForm.ObjFrmFollowUp_My) Then
                ObjectForm.ObjFrmFollowUp_My = New frmFollowUp()
                ObjectForm.ObjFrmFollowUp_My.MdiParent = BasCommon.ow_Main
                ' Remind_EnquiryNo is set before Show and wp_FillByRemind, so the form loads the
                ' chosen enquiry.
                ObjectForm.ObjFrmFollowUp_My.Remind_EnquiryNo = wl_EnqID
                ObjectForm.ObjFrmFollowUp_My.CallingFrm = "My"
                ObjectForm.ObjFrmFollowUp_My.Show()
                ObjectForm.ObjFrmFollowUp_My.wp_FillByRemind()
            Else
                ' Updates the enquiry before refilling, so an already open form switches to the
                ' newly picked enquiry.
                ObjectForm.ObjFrmFollowUp_My.Remind_EnquiryNo = wl_EnqID
                ObjectForm.ObjFrmFollowUp_My.Activate()
                ObjectForm.ObjFrmFollowUp_My.wp_FillByRemind()
                ObjectForm.ObjFrmFollowUp_My.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnPrevMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrevMonth.Click
        Try
            ' Steps the month view back one month.
            Me.umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NavigatePreviousMonth)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnNextMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNextMonth.Click
        Try
            ' Steps the month view forward one month.
            Me.umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NavigateNextMonth)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The renderer is assigned after InitializeComponent, because tsDashboard is created there.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
        tsDashboard.Renderer = New ClsToolbarRenderer()

    End Sub
End Class
