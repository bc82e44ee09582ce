' Opens the drill-down grids behind the team dashboard's lead and follow-up counters. Each handler
' first checks that the count shown on its dashboard label is not zero. It then builds a SQL
' SELECT with nested LEFT JOINs and hands it to a ClsConditionBuilder as BaseQuery. It adds a team
' filter from wl_Title_TeamID, plus a date range where the list needs one, and takes the finished
' text from GetQuery. The query, a title and wb_CanExportToExcel go onto a new frmZoomDetails held
' in the shared go_frmZoomDetails, which opens maximized as an MDI child of ow_Main.
Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

#Region "Zoom Details Leads"

    ''' <summary>
    ''' Lists the team's leads whose enqDate lies in the range returned by
    ''' clsApp.DatePeriod.Current.Month. There is no status filter, so leads entered in that range
    ''' appear whatever their status is now.
    ''' </summary>
    Private Sub wp_Dash_Lead_New()
        ' Both stay unset until the period call below fills them; they then become the lower and
        ' upper bounds of the Between condition on enqDate.
        Dim L_Date1, L_Date2 As Date
        Dim lo_Condition As ClsConditionBuilder
        Dim ls_SQLString, ls_Title As String
        ' Every step from the label check to Show runs inside this Try, so a failure at any point
        ' produces one error box and no grid.
        Try
            'Initialise Variables
            lo_Condition = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblNewLeads.Text) = 0 Then
                ' Reached only when the label text converts to zero, as "0" or "0.00" both do.
                ' Label text that is not numeric makes CDbl throw, so the Catch shows the error
                ' instead of this warning.
                MsgBox("No New Leads.", vbExclamation + vbOKOnly, "SalesTracker")
                ' Leaving here skips the query and the form, so go_frmZoomDetails keeps whatever
                ' form it referred to before.
                Exit Sub
            End If

            'get date
            clsApp.DatePeriod.Current.Month(L_Date1, L_Date2)

            'query
            ls_SQLString = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone]," & _
                        " Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", "" & 2, ":") & " AS [Next Follow Up Time], " & _
                        "Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], T1.tName AS [Team], Employee.empName AS [Assigned To]" & _
                        " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID "
            ' This base text has no WHERE, so every filter on this list comes from the builder.
            ' Each join except the last is closed by a parenthesis, so the 10 joins here need 9
            ' opening parentheses after FROM; adding a join means adding one more opening
            ' parenthesis.
            lo_Condition.BaseQuery = ls_SQLString
            ' Team filter: an equality test on Enquiry.tID against wl_Title_TeamID, compared as a
            ' number, with no second value.
            lo_Condition.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' The range check passes both bounds; a lead dated before L_Date1 or after L_Date2 is
            ' left out.
            lo_Condition.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, L_Date1, L_Date2, True)
            ' The returned text becomes the full query for the grid, so anything added to the
            ' builder after this line is lost.
            ls_SQLString = lo_Condition.GetQuery

            'zoom details
            go_frmZoomDetails = New frmZoomDetails
            ' The title appears on the zoom form; the grid itself is driven by pQuery.
            ls_Title = "New Leads"
            ls_SQLString = ls_SQLString
            ' Title, query and export flag are all assigned before Show at the end of the method.
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            ' The export permission is copied from this dashboard's wb_CanExportToExcel at the
            ' time of the click.
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            ' Setting MdiParent before Show opens the grid as a child window inside ow_Main.
            ' WinForms throws if ow_Main is not an MDI container, and the Catch reports that.
            go_frmZoomDetails.MdiParent = ow_Main
            ' Maximized fills the MDI client area of ow_Main, because the form is a child there.
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            ' Show is modeless, so this method returns at once and the dashboard stays usable
            ' while the grid is open.
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' Errors from the label conversion, the builder or the form setup end here. Only the
            ' message is shown and nothing is rethrown, so the caller cannot tell that the list
            ' failed to open.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the team's leads whose status id is 0, with no date limit, so a lead of any age stays
    ''' in this list while its status stays 0.
    ''' </summary>
    Private Sub wp_Dash_Lead_Open()
        Dim lo_Condition As ClsConditionBuilder
        Dim ls_SQLString, ls_Title As String
        Try
            'initialize variables
            lo_Condition = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblOpenLeads.Text) = 0 Then
                ' The warning depends only on lblOpenLeads; the query below does no count of its
                ' own before opening the grid.
                MsgBox("No Open Leads.", vbExclamation + vbOKOnly, "SalesTracker")
                Exit Sub
            End If

            'query
            ls_SQLString = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date]," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone]," & _
                        " Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type]," & _
                        " Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", "" & 2, ":") & " AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], T1.tName AS [Team], Employee.empName AS [Assigned To]" & _
                        " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID  WHERE Enquiry.enqStatus_syscID = 0 "

            ' Unlike the New Leads text, this one already ends in WHERE Enquiry.enqStatus_syscID =
            ' 0. The status limit is therefore fixed in the SQL, and only the team condition goes
            ' through the builder.
            lo_Condition.BaseQuery = ls_SQLString
            'add team condition
            lo_Condition.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            ' Only the team condition has been added, so the result covers leads from every
            ' period.
            ls_SQLString = lo_Condition.GetQuery

            'zoom details
            go_frmZoomDetails = New frmZoomDetails
            ' Columns match the New Leads list, including follow-up and tentative-closure fields;
            ' only the row filter differs.
            ls_Title = "Open Leads"
            ls_SQLString = ls_SQLString
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            ' The grid's export permission follows the same dashboard flag used by the other lists
            ' in this file.
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            ' Like the other lists here, the grid opens maximized inside ow_Main rather than as a
            ' separate top-level window.
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' Shows the exception text with a critical icon and returns normally.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the team's leads with status id 1 whose enqStatusDate lies in the period. The filter
    ''' is on the date the status was set, not on enqDate, so a lead entered months earlier but
    ''' given status 1 within L_Date1 to L_Date2 is included.
    ''' </summary>
    Private Sub wp_Dash_Lead_Won()
        Dim ls_SQLString, ls_Title As String
        ' Period bounds, applied below to enqStatusDate rather than to enqDate.
        Dim L_Date1, L_Date2 As Date
        Dim lo_Condition As ClsConditionBuilder
        Try
            'initialize variables
            lo_Condition = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblWonLeads.Text) = 0 Then
                ' Uses lblWonLeads as the guard, so a zero on that label stops the list even if
                ' matching rows exist.
                MsgBox("No Won Leads.", vbExclamation + vbOKOnly, "SalesTracker")
                Exit Sub
            End If

            'get date
            clsApp.DatePeriod.Current.Month(L_Date1, L_Date2)

            'query
            ls_SQLString = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " & _
                        "  CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " & _
                        " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Won Date],enqRefferredby AS [Referred By], " & _
                        " Enquiry.enqStatusRemarks AS [Won Notes], enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount], " & _
                        " Enquiry.enqIncentive AS Incentive, Region.usrcName AS Region, " & _
                        " Enquiry.enqPaymentDate AS [Payment Date], [Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name], Enquiry.enqChequeNo AS [Cheque No], Enquiry.enqAmountPaid AS [Amount Paid], " & _
                        " Enquiry.enqPaymentRemark AS [Payment Notes],T1.tName AS [Team], Employee.empName AS [Assigned To] " & _
                        " FROM ((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                        " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID)  LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID)  LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID  WHERE Enquiry.enqStatus_syscID = 1 "
            ' Unlike the open-lead lists, this SELECT returns reason, won amount, incentive and
            ' payment fields instead of follow-up fields. usrChild is joined once without an alias
            ' for the reason and again under aliases for region, customer type, source and payment
            ' mode, so each alias reads a separate lookup row.
            lo_Condition.BaseQuery = ls_SQLString
            ' The team condition is added to a base text that already carries the fixed status
            ' limit in its WHERE.
            lo_Condition.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' Rows are kept only when enqStatusDate lies between L_Date1 and L_Date2.
            lo_Condition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, L_Date1, L_Date2, True)

            ' The final text combines the fixed status clause with the team and status-date
            ' conditions.
            ls_SQLString = lo_Condition.GetQuery

            'zoom details
            go_frmZoomDetails = New frmZoomDetails
            ' The title matches the status id 1 filter fixed in the base text above.
            ls_Title = "Won Leads"
            ls_SQLString = ls_SQLString
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            ' The same export permission applies here as in every other list in this file.
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            ' Opens inside ow_Main like the other drill-downs.
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' Any failure, including a bad label value, ends in this message box.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same shape as the Won list, but with status id 2 and without payment columns or the
    ''' payment-mode join. With 8 joins, the FROM clause therefore has 7 opening parentheses instead
    ''' of 8.
    ''' </summary>
    Private Sub wp_Dash_Lead_Lost()
        Dim ls_SQLString, ls_Title As String
        ' Period bounds for enqStatusDate, filled by the period call below.
        Dim L_Date1, L_Date2 As Date
        Dim lo_Condition As ClsConditionBuilder
        Try
            'initialize variables
            lo_Condition = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblLostLeads.Text) = 0 Then
                ' Guard on lblLostLeads; the count on that label is not checked against the query
                ' result.
                MsgBox("No Lost Leads.", vbExclamation + vbOKOnly, "SalesTracker")
                Exit Sub
            End If

            'get date
            clsApp.DatePeriod.Current.Month(L_Date1, L_Date2)

            'query
            ls_SQLString = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " & _
                        "  CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " & _
                        " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Lost Date],enqRefferredby AS [Referred By], " & _
                        " Enquiry.enqStatusRemarks AS [Lost Notes], enqAmount AS [Amount], Region.usrcName AS Region, T1.tName AS [Team], " & _
                        " Employee.empName AS [Assigned To] " & _
                        " FROM (((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                        " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID)  LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID)  LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID  WHERE Enquiry.enqStatus_syscID = 2 "
            ' The base text fixes status id 2 in its WHERE; the team and status-date conditions
            ' are added next.
            lo_Condition.BaseQuery = ls_SQLString
            lo_Condition.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' As in the Won list, the period limit applies to the status date, so the list shows
            ' leads given status 2 within the range, whenever they were entered.
            lo_Condition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, L_Date1, L_Date2, True)

            ' The complete query for the Lost grid.
            ls_SQLString = lo_Condition.GetQuery

            'zoom details
            go_frmZoomDetails = New frmZoomDetails
            ' The title matches the status id 2 filter fixed in the base text.
            ls_Title = "Lost Leads"
            ls_SQLString = ls_SQLString
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            ' Focus is called on the new form before it is attached to ow_Main and shown, the same
            ' order as in every handler here.
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' The exception message is shown and swallowed.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the team's leads whose empID is 0, with no status or date limit, so such leads appear
    ''' whatever their status. This query joins no Team table and has no Team or Assigned To column.
    ''' The team filter still works because it tests Enquiry.tID directly.
    ''' </summary>
    Private Sub wp_Dash_Lead_UnAssinged()
        Dim lo_Condition As ClsConditionBuilder
        Dim ls_SQLString, ls_Title As String
        Try
            'initialize variables
            lo_Condition = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblUnassignLeads.Text) = 0 Then
                ' The guard is on lblUnassignLeads.
                MsgBox("No Un-Assigned Leads.", vbExclamation + vbOKOnly, "SalesTracker")
                Exit Sub
            End If

            'sql
            ls_SQLString = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date]," & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time]," & _
                    " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                    " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone]," & _
                    " Enquiry.enqMoblie AS [Mobile], " & _
                    " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                    " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage], " & _
                    " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                     " Enquiry.enqRemarks AS [Notes] " & _
                    " FROM (((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                    " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                    " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                    " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                    " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                    " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                    " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID " & _
                    "WHERE Enquiry.empID = 0 "

            ' The empID = 0 limit is fixed in the base text, and the builder adds only the team
            ' condition. The 8 joins here take 7 opening parentheses after FROM.
            lo_Condition.BaseQuery = ls_SQLString
            'add team condition
            lo_Condition.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)

            ' No period condition is added, so leads from every period appear.
            ls_SQLString = lo_Condition.GetQuery

            'zoom details
            go_frmZoomDetails = New frmZoomDetails
            ' The grid shows lead details and notes only, with no follow-up, closure or team
            ' columns.
            ls_Title = "Unassigned Leads"
            ls_SQLString = ls_SQLString
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            ' The export flag is passed through from the dashboard as in the other lists.
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' Errors are reported and swallowed, as in every handler in this file.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Zoom Detail Follow ups"

    ''' <summary>
    ''' Lists the team's leads with status id 0 and an employee (empID &gt; 0) whose next follow-up
    ''' date is today or earlier, or not set. Two builders are used: one extends the full query, and
    ''' the other only produces a condition that is wrapped and appended by hand.
    ''' </summary>
    Private Sub wp_Dash_Followup_Pending()
        Dim lo_Condition_EnqDateTime, lo_Condition_Rem As ClsConditionBuilder
        Dim ls_SQLString, ls_RemCondition, ls_Title As String
        Try
            ' This builder receives the base query and the team and employee conditions.
            lo_Condition_EnqDateTime = New ClsConditionBuilder()
            ' This builder never gets a BaseQuery; only its condition text for the follow-up date
            ' is used.
            lo_Condition_Rem = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblPendingLeads.Text) = 0 Then
                ' The guard is on lblPendingLeads; a zero there stops the list before any SQL is
                ' built.
                MsgBox("No Pending Follow Ups.", vbExclamation + vbOKOnly, "SalesTracker")
                Exit Sub
            End If

            'Sql
            ls_SQLString = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                       " AS [Lead Time], Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                       " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone]," & _
                       " Enquiry.enqMoblie AS [Mobile], " & _
                       " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                       " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName as [Lead Stage], Enquiry.enqRefferredBy AS [Refferred By], Enquiry.enqAmount AS [Amount], " & _
                       " Enquiry.enqNextFupDate AS [Next Follow Up Date]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Follow Up Time], " & _
                       "Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                       " Enquiry.enqRemindOn AS [Remind On], Enquiry.enqRemarks AS [Notes], " & _
                       " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], " & _
                       " T1.tName AS [Team] " & _
                       " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                       " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                       " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                       " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                       " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                       " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                       " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                       " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                       " WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID >0 "
            ' The base text already ends in WHERE with the status and empID limits, so the builder
            ' conditions extend an existing WHERE.
            lo_Condition_EnqDateTime.BaseQuery = ls_SQLString
            'add team condition
            lo_Condition_EnqDateTime.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            lo_Condition_EnqDateTime.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            ' The query still lacks the follow-up date rule at this point; it is completed by
            ' concatenation below.
            ls_SQLString = lo_Condition_EnqDateTime.GetQuery

            'condition: follow up date 
            lo_Condition_Rem.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            ' The date test uses Now.Date, the current date without its time part, so anything due
            ' today counts as pending.
            ls_RemCondition = lo_Condition_Rem.GetQuery
            ' The parentheses keep the Or local, giving AND (<date test> Or Enquiry.enqNextFupDate
            ' Is Null). A lead due yesterday or today, or with no date set, is listed; one due
            ' tomorrow is not. The Is Null branch is needed because a comparison with a null date
            ' is not true in SQL. Without the parentheses, AND binds first, and null-dated rows of
            ' any status, team or employee would match.
            ls_RemCondition = " AND (" & ls_RemCondition & " Or Enquiry.enqNextFupDate Is Null) "

            'complete query                     
            ls_SQLString = ls_SQLString & ls_RemCondition

            'zoom details
            go_frmZoomDetails = New frmZoomDetails
            ' Only this list combines the builder's output with text appended afterwards; the
            ' others pass GetQuery's result straight through.
            ls_Title = "Pending Follow ups"
            ls_SQLString = ls_SQLString
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            ' Export permission again comes from the dashboard flag.
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            ' The grid opens as a maximized MDI child of ow_Main, like the other lists.
            go_frmZoomDetails.Show()


        Catch ex As Exception
            ' Errors, including ones from either builder, are reported here.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists follow-up records rather than leads. Because FROM starts at Followup, a lead with
    ''' three follow-ups dated inside the period gives three rows. The period limit is on fupDate,
    ''' and the team limit is on the joined Enquiry.tID.
    ''' </summary>
    Private Sub wp_Dash_FollowUp_Contacted()
        Dim lo_Condition As ClsConditionBuilder
        Dim ls_SQLString, ls_Title As String
        ' Period bounds applied to fupDate below.
        Dim L_Date1, L_Date2 As Date
        Try
            lo_Condition = New ClsConditionBuilder()

            'verify
            If CDbl(Me.lblContactLeads.Text) = 0 Then
                ' The guard is on lblContactLeads.
                MsgBox("No Contacted Follow ups.", vbExclamation + vbOKOnly, "SalesTracker")
                Exit Sub
            End If

            'get date
            clsApp.DatePeriod.Current.Month(L_Date1, L_Date2)

            'sql
            ls_SQLString = "SELECT Followup.enqID AS [Lead No], Customer.cusName AS [Customer], Enquiry.enqName AS [Name],enqAddress AS [Address],enqTelephone AS [Telephone],enqMoblie AS [Mobile],enqEmail AS [Email], " & _
                " Region.usrcName AS Region, Followup.fupDate AS [Follow Up Date], " & ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Follow Up Time]," & _
                " FollowupType.usrcName AS [Follow Up Type], " & _
                " Followup.fupRemarks AS [Follow Up Notes], " & _
                " Followup.fupNextDate AS [Next Follow Up Date], " & ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & "  AS [Next Follow Up Time], " & _
                " Followup.fupNextRemarks AS [Next Follow Up Notes], " & _
                " T1.tName AS [Team], Employee.empName AS [Assigned To] " & _
                " FROM (((((Followup LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                " LEFT JOIN Employee ON Employee.empID = Enquiry.empID) " & _
                " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS FollowupType ON Followup.fupType_usrcID = FollowupType.usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID "

            ' The base text has no WHERE, so both the team and date limits come from the builder.
            ' The 6 joins take 5 opening parentheses after FROM.
            lo_Condition.BaseQuery = ls_SQLString
            lo_Condition.Add("Enquiry.tID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_Title_TeamID, Nothing, True)
            ' Limits rows by when the follow-up took place, not by the lead's enqDate or its next
            ' follow-up date.
            lo_Condition.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, L_Date1, L_Date2, True)

            ' The complete query, with the team and follow-up date conditions added.
            ls_SQLString = lo_Condition.GetQuery

            'zoom
            go_frmZoomDetails = New frmZoomDetails
            ' The title shown on the zoom form for follow-up records.
            ls_Title = "Contacted Follow ups"
            ls_SQLString = ls_SQLString
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_SQLString
            ' The export permission is copied from the dashboard.
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            ' Shown modelessly, so the user can open several drill-downs one after another; each
            ' call replaces the reference in go_frmZoomDetails.
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' As elsewhere in this file, the exception text is shown and the method returns
            ' normally.
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

#End Region
End Class
