' Loads the personal dashboard: wp_Fill refreshes the counters, then redraws the revenue chart and
' each pie chart according to the breakdown its caption label shows. Each pie method writes its
' own caption into the label and sets a title field. It then runs a grouped count query limited to
' the employee in ObjectForm.gl_EmpID and to a current-month date range, and binds the resulting
' DataTable to the chart. The caption label is the state that remembers the chosen breakdown
' between refreshes, so its text must stay identical to the Case strings in wp_Fill. Errors are
' shown in a message box rather than passed up.
Partial Public Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Bound by the Closure, Won, Lost and Cancel pie methods, so whichever of them ran last
    ''' decides what this chart holds.
    ''' </summary>
    Private WithEvents ucPcClosure As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart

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
    ''' Export rights come from the My dashboard module. The flag is only assigned after the check returns,
    ''' so if the check throws, wb_CanExportToExcel keeps its previous value.
    ''' </summary>
    Private Sub wp_CheckViewRights()
        Try
            Dim lb_Ok As Boolean = False
            ' lb_Ok starts False, so if this call leaves it unchanged, export ends up disabled.
            modLogin.wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_DASHBOARD, lb_Ok)
            wb_CanExportToExcel = lb_Ok
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes everything on the dashboard in one pass, reusing whichever breakdown each caption
    ''' label currently names.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try

            ' The counters run first in this fixed order; if one of them lets an exception escape,
            ' the catch below skips every later call, charts included.
            wp_Fill_New()
            wp_Fill_Open()
            wp_Fill_Won()
            wp_Fill_Lost()
            wp_Fill_Cancel()
            wp_Fill_FupPending()
            wp_Fill_FupContacted()
            wp_Fill_Quotation()

            ' Dispatch is by exact caption text, including the space and three dots. A caption
            ' that matches no Case leaves that chart holding its previous data.
            Select Case lblRevenueChart.Text
                Case "Monthly ..."
                    Me.wp_Fill_RevenueChart_Monthly()
                Case "Daily ..."
                    Me.wp_Fill_RevenueChart_Daily()
            End Select

            ' Each of these six methods writes the same string back into lblPchartLead, so a
            ' refresh keeps the breakdown last picked.
            Select Case lblPchartLead.Text
                Case "Products ..."
                    Me.wp_Fill_Piechart_LeadProducts()
                Case "Region ..."
                    Me.wp_Fill_Piechart_Region()
                Case "Lead Type ..."
                    wp_Fill_Piechart_LeadType()
                Case "Source ..."
                    wp_Fill_Piechart_Soruce()
                Case "Priority ..."
                    wp_Fill_Piechart_Priority()
                Case "Stage ..."
                    wp_Fill_Piechart_Stage()
            End Select
            ' The follow-up chart has a single breakdown, and it is refreshed only when the
            ' caption already reads that text.
            Select Case lblPchartFupType.Text
                Case "Follow Up Type ..."
                    wp_Fill_Piechart_FUPType()
            End Select
            ' Closure counts enquiries by status; Won, Lost and Cancel count reasons among
            ' enquiries that have that status.
            Select Case lblPchartClosure.Text
                Case "Closure ..."
                    wp_Fill_Piechart_Closure()
                Case "Won ..."
                    wp_Fill_Piechart_Won()
                Case "Lost ..."
                    wp_Fill_Piechart_Lost()
                Case "Cancel ..."
                    wp_Fill_Piechart_Cancel()

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Counts the employee's current-month enquiries by lead type and binds them to ucPieChartLead.
    ''' The Region, Source, Priority and Stage methods below repeat these steps exactly, changing
    ''' only the joined id column, the column alias and the caption.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadType()
        ' The cursor is set before the Try so that it is already showing while the query runs.
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            ' The caption is written before the query, so even if the query fails, the label names
            ' this breakdown and the next wp_Fill retries it.
            lblPchartLead.Text = "Lead Type ..."
            ws_PieChartTitle_Lead = "Lead Type"
            ' ld_fromDate and ld_toDate are declared without values and are only passed here. The
            ' range used by the Between condition is therefore whatever this call leaves in them.
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            ' The LEFT JOIN keeps enquiries whose type id has no usrChild row, and these group
            ' under a NULL name. [%] is the literal 0.01 on every row. The employee id is
            ' concatenated into the text as a number.
            Dim ls_Query As String = " SELECT usrChild.usrcName AS [Lead Type]," & _
            "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry.enqType_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & " "
            ' The builder takes the base text, which ends in the empID condition. GROUP BY is
            ' appended only to what GetQuery returns, so it follows every WHERE term, including
            ' the date one.
            lo_cb.BaseQuery = ls_Query
            ' Between is applied over enqDate with both bounds from the current-month call; every
            ' builder call in this file passes True as the last argument.
            lo_cb.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            ' Ascending ORDER BY places NULL first in Access and SQL Server, so only row 0 needs
            ' checking. For example, type A with 3 enquiries, type B with 2 and one unmatched
            ' enquiry give the rows NULL 1, A 3, B 2, and row 0 becomes - NONE -. A month with no
            ' enquiries gives zero rows, so the check is skipped.
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Lead Type") Then lo_Dt.Rows(0)("Lead Type") = " - NONE - "
            End If
            ' Binding the new table replaces whichever lead breakdown the chart showed before.
            ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        ' This line is reached after the catch as well, because the catch returns normally, so the
        ' wait cursor is cleared on failure too.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the lead-type chart, grouping through enqRegion_usrcID; the null row is
    ''' renamed in the Region column.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Region()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Region ..."
            ws_PieChartTitle_Lead = "Region"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            Dim ls_Query As String = " SELECT usrChild.usrcName AS [Region]," & _
            "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry.enqRegion_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Region") Then lo_Dt.Rows(0)("Region") = " - NONE - "
            End If
            ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same steps, grouping through enqSource_usrcID. The caption it writes must match the Source
    ''' Case that wp_Fill uses to call this method.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Soruce()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Source ..."
            ws_PieChartTitle_Lead = "Source"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            Dim ls_Query As String = " SELECT usrChild.usrcName AS [Source]," & _
            "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry.enqSource_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Source") Then lo_Dt.Rows(0)("Source") = " - NONE - "
            End If
            ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same steps, grouping through enqPriority_usrcID and writing the Priority caption.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Priority()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Priority ..."
            ws_PieChartTitle_Lead = "Priority"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            Dim ls_Query As String = " SELECT usrChild.usrcName AS [Priority]," & _
            "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry.enqPriority_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Priority") Then lo_Dt.Rows(0)("Priority") = " - NONE - "
            End If
            ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same steps, grouping through enqStage_usrcID. The caption is Stage ... while the title field
    ''' is set to lower-case stage.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Stage()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartLead.Text = "Stage ..."
            ws_PieChartTitle_Lead = "stage"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            Dim ls_Query As String = " SELECT usrChild.usrcName AS [Stage]," & _
            "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
            "FROM Enquiry " & _
            "LEFT JOIN usrChild ON Enquiry.enqStage_usrcID = usrChild.usrcID " & _
            " WHERE Enquiry.empID = " & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Stage") Then lo_Dt.Rows(0)("Stage") = " - NONE - "
            End If
            ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the employee's follow-ups rather than enquiries, filtered on fupDate, and binds them
    ''' to ucPieChartFollowUp. Its title goes into ws_PieChartTitle_FollowUp rather than the lead
    ''' title.
    ''' </summary>
    Private Sub wp_Fill_Piechart_FUPType()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartFupType.Text = "Follow Up Type ..."
            ws_PieChartTitle_FollowUp = "Follow Up Type"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            ' Followup is aliased as Fup, so the count and the empID test name the alias, while
            ' the builder receives fupDate unqualified.
            Dim ls_Query As String = " SELECT usrChild.usrcName AS [Follow Up Type]," & _
                "Count(Fup.fupID) AS [Count], 0.01 AS [%] " & _
                "FROM Followup AS Fup " & _
                "LEFT JOIN usrChild ON Fup.fupType_usrcID = usrChild.usrcID " & _
                " WHERE Fup.empID = " & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)

            ' NULL follow-up types sort first here as well, so renaming row 0 covers follow-ups
            ' whose type has no usrChild row.
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Follow Up Type") Then lo_Dt.Rows(0)("Follow Up Type") = " - NONE - "
            End If
            ucPieChartFollowUp.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Counts the employee's enquiries by status name from sysChild and binds them to ucPcClosure.
    ''' The date filter runs on enqStatusDate rather than enqDate, like the three reason charts that
    ''' follow.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartClosure.Text = "Closure ..."
            ws_PieChartTitle_Closure = "Closure"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            ' The syscID > 0 test sits in WHERE on the joined table. Enquiries with no matching
            ' sysChild row, whose syscID comes back NULL, are dropped, as are rows whose status id
            ' is zero or below.
            Dim ls_Query As String = "SELECT sysChild.syscName AS [Status]," & _
                "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
                "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " & _
                " WHERE Enquiry.empID=" & ObjectForm.gl_EmpID & _
                " AND sysChild.syscID > 0 "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY sysChild.syscName order by sysChild.syscName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)

            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Status") Then lo_Dt.Rows(0)("Status") = " - NONE - "
            End If
            ' The bound table replaces whatever Won, Lost or Cancel breakdown this chart showed.
            ucPcClosure.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Restricts the count to enquiries whose status equals eSysChild.Won, then groups them by
    ''' reason. Lost and Cancel below repeat this with their own status value and column alias.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Won()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartClosure.Text = "Won ..."
            ws_PieChartTitle_Closure = "Won"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            ' Reasons come from usrChild through enqReason_usrcID, so a won enquiry with no
            ' matching reason row falls into the NULL group that is renamed to - NONE -.
            Dim ls_Query As String = "SELECT usrChild.usrcName AS [Won Reason]," & _
                "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
                "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Won & _
                " AND Enquiry.empID=" & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            ' The Between range uses the same current-month bounds, applied to enqStatusDate.
            lo_cb.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Won Reason") Then lo_Dt.Rows(0)("Won Reason") = " - NONE - "
            End If

            ucPcClosure.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the Won chart, with status eSysChild.Lost and the column Lost Reason.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Lost()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartClosure.Text = "Lost ..."
            ws_PieChartTitle_Closure = "Lost"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            Dim ls_Query As String = "SELECT usrChild.usrcName AS [Lost Reason]," & _
                "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
                "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Lost & _
                " AND Enquiry.empID=" & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            ' An employee with no lost enquiries in the range gets an empty table, which is still
            ' bound and clears the chart.
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Lost Reason") Then lo_Dt.Rows(0)("Lost Reason") = " - NONE - "
            End If
            ucPcClosure.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same steps as the Won chart, with status eSysChild.Cancel and the column Cancel Reason.
    ''' </summary>
    Private Sub wp_Fill_Piechart_Cancel()
        Me.Cursor = Cursors.WaitCursor
        Dim ld_fromDate, ld_toDate As Date
        Dim lo_cb As New ClsConditionBuilder
        Try

            lblPchartClosure.Text = "Cancel ..."
            ws_PieChartTitle_Closure = "Cancel"
            clsApp.DatePeriod.Current.Month(ld_fromDate, ld_toDate)
            Dim lo_Dt As DataTable
            Dim ls_Query As String = "SELECT usrChild.usrcName AS [Cancel Reason]," & _
                "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] FROM Enquiry " & _
                "LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Cancel & _
                " AND Enquiry.empID=" & ObjectForm.gl_EmpID & " "
            lo_cb.BaseQuery = ls_Query
            lo_cb.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_fromDate, ld_toDate, True)
            ls_Query = lo_cb.GetQuery
            ls_Query &= " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            lo_Dt = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                If lo_Dt.Rows(0).IsNull("Cancel Reason") Then lo_Dt.Rows(0)("Cancel Reason") = " - NONE - "
            End If
            ' All four closure methods bind this same chart, so its content always matches the
            ' caption that was written last.
            ucPcClosure.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
