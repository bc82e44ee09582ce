' Opens drill-down grids for the dashboard's lead and follow-up counters. Each private method
' first checks that its counter label is not zero. It then builds an SQL SELECT that joins
' Enquiry, or Followup, to its lookup tables and may narrow it through a ClsConditionBuilder. The
' finished text goes to a new frmZoomDetails, which is shown maximized inside ow_Main. The shared
' field go_frmZoomDetails is overwritten on every call, month bounds come from
' clsApp.DatePeriod.Current.Month, and any exception ends the method with a message box instead of
' propagating.
#Region " Imports "

Imports System.Data.SqlClient
#End Region

Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

#Region " Methods - Private Leads "

    ''' <summary>
    ''' Lists every lead whose enqDate lies between the two dates filled in by
    ''' clsApp.DatePeriod.Current.Month, whatever its status. The base query has no WHERE clause, so
    ''' the date test added through the builder is the only filter.
    ''' </summary>
    Private Sub wp_Dash_Lead_New()
        Try
            'New Leads
            Dim lo_CBN As New ClsConditionBuilder
            ' CDbl throws if the label text is not numeric, and the Catch below shows that
            ' message. A count of exactly 0 stops here, before any query is built or window
            ' opened, so the user never gets an empty grid from this button.
            If CDbl(lblNewLeads.Text) = 0 Then
                MsgBox("No New Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ldtm_StartDate As Date
            Dim ldtm_EndDate As Date
            ' Both dates are declared without values and must be set by this call through its
            ' arguments, because they are used afterwards as the Between bounds.
            clsApp.DatePeriod.Current.Month(ldtm_StartDate, ldtm_EndDate)
            ' Each opening parenthesis closes after one join: nine parentheses wrap the first nine
            ' LEFT JOINs, and the Team join sits outside them. Adding a join means adding one more
            ' opening parenthesis so the nesting stays matched. Because every join is a LEFT JOIN,
            ' a lead with no employee, customer or lookup row still appears, with blanks in those
            ' columns. The bracketed aliases name the result columns.
            Dim ls_Query As String = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " _
                                   & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                   & " AS [Lead Time], " _
                                   & " Customer.cusName AS [Customer]," _
                                   & "Enquiry.enqName AS [Name], " _
                                   & " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " _
                                   & " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " _
                                   & " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], " _
                                   & " Stage.usrcName AS [Lead Stage], Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " _
                                   & " Enquiry.enqNextFupDate AS [Next Follow Up Date]," _
                                   & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", "" & 2, ":") _
                                   & " AS [Next Follow Up Time], " _
                                   & "Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " _
                                   & " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " _
                                   & " Enquiry.enqClosureDate AS [Tentative Closure], T1.tName AS [Team], Employee.empName AS [Assigned To]" _
                                   & " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                                   & " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " _
                                   & " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " _
                                   & " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " _
                                   & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                                   & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                                   & " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " _
                                   & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID" _
                                   & ") LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID "

            ' The builder is given the base text before the condition is added, and the text
            ' returned by GetQuery is what the grid runs. The same builder call is used here,
            ' where the base has no WHERE, and in the Won and Lost methods, where it already has
            ' one.
            lo_CBN.BaseQuery = ls_Query
            lo_CBN.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                       ldtm_StartDate, ldtm_EndDate, True)
            ls_Query = lo_CBN.GetQuery

            ' A fresh instance replaces whatever go_frmZoomDetails held before; this method does
            ' not close an earlier window.
            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "New Leads"
            Dim ls_Criteria As String = ls_Query
            ' Title, query and the export flag are all set before Show, which is when the form's
            ' Load event runs.
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            ' Setting MdiParent makes the grid a child window of ow_Main; this raises an
            ' exception, caught below, if ow_Main is not an MDI container. Maximized makes the
            ' child fill the parent's client area.
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()
        Catch e As Exception
            ' Only the exception text is shown. If the failure happens before Show, no window
            ' opens and the dashboard is left as it was.
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists leads whose enqStatus_syscID is 0, with no date limit. The whole filter is part of the
    ''' literal, so no condition builder is needed.
    ''' </summary>
    Private Sub wp_Dash_Lead_Open()
        Try
            'Open Leads
            If CDbl(lblOpenLeads.Text) = 0 Then
                MsgBox("No Open Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' Same columns and the same join nesting as the New Leads query. The WHERE clause
            ' follows the Team join, so it applies to the joined rows.
            Dim ls_Query As String = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date]," _
                                   & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                   & " AS [Lead Time], " _
                                   & " Customer.cusName AS [Customer], " _
                                   & "Enquiry.enqName AS [Name], " _
                                   & " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " _
                                   & " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " _
                                   & " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage], " _
                                   & " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " _
                                   & " Enquiry.enqNextFupDate AS [Next Follow Up Date]," _
                                   & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", "" & 2, ":") _
                                   & " AS [Next Follow Up Time], " _
                                   & "Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " _
                                   & " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " _
                                   & " Enquiry.enqClosureDate AS [Tentative Closure], T1.tName AS [Team], Employee.empName AS [Assigned To]" _
                                   & " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                                   & " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " _
                                   & " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " _
                                   & " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " _
                                   & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                                   & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                                   & " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " _
                                   & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " _
                                   & " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " _
                                   & " WHERE Enquiry.enqStatus_syscID = 0 "
            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "Open Leads"
            Dim ls_Criteria As String = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Lists leads with enqStatus_syscID 1 whose enqStatusDate falls within the current-month
    ''' bounds. Because the filter is on the status date and not on enqDate, a lead entered in an
    ''' earlier month but marked won this month is included, while one entered this month but not
    ''' yet won is not. Payment and won-amount columns are added to the lead details.
    ''' </summary>
    Private Sub wp_Dash_Lead_Won()
        Try
            'Won Leads
            Dim lo_CBN As New ClsConditionBuilder
            If CDbl(lblWonLeads.Text) = 0 Then
                MsgBox("No Won Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ldtm_StartDate As Date
            Dim ldtm_EndDate As Date
            clsApp.DatePeriod.Current.Month(ldtm_StartDate, ldtm_EndDate)
            ' sysChild and the first usrChild join are left unaliased: sysChild supplies Closure,
            ' and usrChild joined on enqReason_usrcID supplies Reason. Every other usrChild join
            ' needs its own alias because the same table appears several times. Eight opening
            ' parentheses match the first eight joins, and the Team join sits outside them.
            Dim ls_Query As String = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " _
                                   & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                   & " AS [Lead Time], " _
                                   & " Customer.cusName AS [Customer]," _
                                   & "Enquiry.enqName AS [Name], " _
                                   & " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " _
                                   & " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " _
                                   & "  CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " _
                                   & " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Won Date],enqRefferredby AS [Referred By], " _
                                   & " Enquiry.enqStatusRemarks AS [Won Notes], enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount], " _
                                   & " Enquiry.enqIncentive AS Incentive, Region.usrcName AS Region, " _
                                   & " Enquiry.enqPaymentDate AS [Payment Date], [Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name], Enquiry.enqChequeNo AS [Cheque No], Enquiry.enqAmountPaid AS [Amount Paid], " _
                                   & " Enquiry.enqPaymentRemark AS [Payment Notes],T1.tName AS [Team], Employee.empName AS [Assigned To] " _
                                   & " FROM ((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " _
                                   & " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " _
                                   & " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                                   & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                                   & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " _
                                   & " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " _
                                   & " LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " _
                                   & " WHERE Enquiry.enqStatus_syscID = 1 "

            ' The base text already ends in a WHERE clause, so the builder's date condition is
            ' combined with the status test.
            lo_CBN.BaseQuery = ls_Query
            lo_CBN.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                       ldtm_StartDate, ldtm_EndDate, True)
            ls_Query = lo_CBN.GetQuery

            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "Won Leads"
            Dim ls_Criteria As String = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Mirrors the Won Leads method for enqStatus_syscID 2, filtering on enqStatusDate within the
    ''' current-month bounds. It drops the payment columns and renames the status date and notes as
    ''' the lost date and lost notes.
    ''' </summary>
    Private Sub wp_Dash_Lead_Lost()
        Try
            'Lost Leads
            Dim lo_CBN As New ClsConditionBuilder
            If CDbl(lblLostLeads.Text) = 0 Then
                MsgBox("No Lost Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            Dim ldtm_StartDate As Date
            Dim ldtm_EndDate As Date
            clsApp.DatePeriod.Current.Month(ldtm_StartDate, ldtm_EndDate)
            ' Seven opening parentheses match the first seven joins. The eighth, Team, follows
            ' them and is not wrapped.
            Dim ls_Query As String = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " _
                                   & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                   & " AS [Lead Time], " _
                                   & " Customer.cusName AS [Customer]," _
                                   & "Enquiry.enqName AS [Name], " _
                                   & " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " _
                                   & " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " _
                                   & "  CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " _
                                   & " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Lost Date],enqRefferredby AS [Referred By], " _
                                   & " Enquiry.enqStatusRemarks AS [Lost Notes], enqAmount AS [Amount], Region.usrcName AS Region, T1.tName AS [Team], " _
                                   & " Employee.empName AS [Assigned To] " _
                                   & " FROM (((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " _
                                   & " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " _
                                   & " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                                   & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                                   & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " _
                                   & " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID)  LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " _
                                   & " WHERE Enquiry.enqStatus_syscID = 2 "
            lo_CBN.BaseQuery = ls_Query
            lo_CBN.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                       ldtm_StartDate, ldtm_EndDate, True)
            ls_Query = lo_CBN.GetQuery


            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "Lost Leads"
            Dim ls_Criteria As String = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Lists leads whose empID equals 0, with no status or date condition, so a closed lead with
    ''' empID 0 is listed too. A row whose empID is NULL does not satisfy = 0 in SQL and is left
    ''' out.
    ''' </summary>
    Private Sub wp_Dash_Lead_UnAssinged()
        Try
            If CDbl(lblUnassignLeads.Text) = 0 Then
                MsgBox("No Un-Assigned Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ' This query has no Team join and no follow-up or closure columns. The WHERE clause is
            ' appended directly after the last Priority join, and its leading space keeps the two
            ' words apart.
            Dim ls_Query As String = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date]," _
                            & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                            & " AS [Lead Time]," _
                            & "Customer.cusName AS [Customer], " _
                            & "Enquiry.enqName AS [Name], " _
                            & " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " _
                            & " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " _
                            & " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage], " _
                            & "  Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " _
                            & " Enquiry.enqRemarks AS [Notes] " _
                            & " FROM (((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                            & " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " _
                            & " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " _
                            & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                            & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                            & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " _
                            & " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID" _
                            & " WHERE Enquiry.empID = 0 "

            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "Unassigned Leads"
            Dim ls_Criteria As String = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Lists open, assigned leads whose next follow-up is due today or earlier, or has no date at
    ''' all. Two builders are used: lo_CBN wraps the base query, while lo_CBtime gets no BaseQuery
    ''' and its output is used as a bare condition.
    ''' </summary>
    Private Sub wp_Dash_Followup_Pending()
        Try
            Dim lo_CBtime As New ClsConditionBuilder
            Dim lo_CBN As New ClsConditionBuilder

            If CDbl(lblPendingLeads.Text) = 0 Then
                MsgBox("No Pending Follow Ups.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            ' The literal already holds the open-status and assigned-employee tests, so later
            ' conditions are joined to it with AND.
            Dim ls_Query As String = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " _
                                     & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                     & " AS [Lead Time]," _
                                     & " Customer.cusName AS [Customer]," _
                                     & "Enquiry.enqName AS [Name], " _
                                     & " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " _
                                     & " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " _
                                     & " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName as [Lead Stage], Enquiry.enqRefferredBy AS [Refferred By], Enquiry.enqAmount AS [Amount], " _
                                     & " Enquiry.enqNextFupDate AS [Next Follow Up Date]," _
                                     & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                     & " AS [Next Follow Up Time], " _
                                     & "Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " _
                                     & " Enquiry.enqRemindOn AS [Remind On], Enquiry.enqRemarks AS [Notes], " _
                                     & " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], " _
                                     & " T1.tName AS [Team] " _
                                     & " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " _
                                     & " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " _
                                     & " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " _
                                     & " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " _
                                     & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                                     & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                                     & " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " _
                                     & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" _
                                     & " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " _
                                     & " WHERE Enquiry.enqStatus_syscID=0" _
                                     & " AND Enquiry.empID >0 "

            lo_CBN.BaseQuery = ls_Query
            lo_CBN.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, _
                       0, Nothing, True)
            ls_Query = lo_CBN.GetQuery

            ' Now.Date drops the time of day, so the test compares against midnight today. For
            ' example, if today is the 10th, leads due on the 8th or the 10th match, one due on
            ' the 11th does not, and the IS NULL branch added next also takes leads with no
            ' follow-up date.
            lo_CBtime.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                       ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            Dim ls_Criteria As String = lo_CBtime.GetQuery
            ' The parentheses keep the OR inside this group. Without them, AND would bind first,
            ' and every lead with a NULL follow-up date would match whatever its status or
            ' employee.
            ls_Criteria = " AND (" & ls_Criteria & " Or Enquiry.enqNextFupDate Is Null) "
            ' The condition is appended to the end of the built text. This works only while that
            ' text ends with its WHERE conditions; a trailing ORDER BY or GROUP BY would break the
            ' statement.
            ls_Query &= ls_Criteria

            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "Pending Follow Ups"
            ls_Criteria = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Lists follow-up records, not leads, whose fupDate lies within the current-month bounds.
    ''' Because the query starts from Followup, a lead contacted three times this month appears as
    ''' three rows. There is no status filter, so follow-ups on won or lost leads count as well.
    ''' </summary>
    Private Sub wp_Dash_FollowUp_Contacted()
        Try
            Dim lo_CBN As New ClsConditionBuilder
            If CDbl(lblContactLeads.Text) = 0 Then
                MsgBox("No Contacted Follow Ups.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            Dim ldtm_StartDate As Date
            Dim ldtm_EndDate As Date
            clsApp.DatePeriod.Current.Month(ldtm_StartDate, ldtm_EndDate)
            ' Enquiry is LEFT JOINed to Followup, so a follow-up whose enqID has no matching lead
            ' still appears, with blank lead, region, team and employee columns. Employee and Team
            ' are reached through Enquiry, not through Followup. Five opening parentheses match
            ' the first five joins, and the Team join sits outside them.
            Dim ls_Query1 As String = "SELECT Followup.enqID AS [Lead No], Customer.cusName AS [Customer], Enquiry.enqName AS [Name],enqAddress AS [Address],enqTelephone AS [Telephone],enqMoblie AS [Mobile],enqEmail AS [Email], " _
                                      & " Region.usrcName AS Region, Followup.fupDate AS [Follow Up Date], " _
                                      & ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                      & " AS [Follow Up Time], FollowupType.usrcName AS [Follow Up Type], " _
                                      & " Followup.fupRemarks AS [Follow Up Notes], " _
                                      & " Followup.fupNextDate AS [Next Follow Up Date], " _
                                      & ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                      & "  AS [Next Follow Up Time], " _
                                      & " Followup.fupNextRemarks AS [Next Follow Up Notes], " _
                                      & " T1.tName AS [Team], Employee.empName AS [Assigned To] " _
                                      & " FROM (((((Followup LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " _
                                      & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID) " _
                                      & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                                      & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS FollowupType ON Followup.fupType_usrcID = FollowupType.usrcID)" _
                                      & " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID "

            lo_CBN.BaseQuery = ls_Query1
            ' The date test is on the follow-up's own fupDate, not on when the lead was created,
            ' so contacts made this month on older leads are included.
            lo_CBN.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                       ldtm_StartDate, ldtm_EndDate, True)
            ls_Query1 = lo_CBN.GetQuery

            go_frmZoomDetails = New frmZoomDetails
            Dim ls_Title As String = "Contacted Follow Ups"
            Dim ls_Criteria As String = ls_Query1
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query1
            go_frmZoomDetails.pCanExportToExcel = Me.wb_CanExportToExcel
            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()
        Catch e As Exception
            MsgBox(e.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


#End Region

End Class
