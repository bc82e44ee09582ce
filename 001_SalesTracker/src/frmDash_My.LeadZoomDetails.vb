' Opens drill-down lists and chart views from the dashboard's counts and pie charts. Each
' wp_Dash_* routine reads its count label and gives up if it is zero. Otherwise it builds a fixed
' SELECT that joins lookup tables, uses ClsConditionBuilder to limit it to the employee in
' gl_EmpID (and for most lists to the period from clsApp.DatePeriod.Current.Month), and hands the
' SQL, a title and wb_CanExportToExcel to a new maximized frmZoomDetails child of ow_Main, kept in
' go_frmZoomDetails. The pie chart handlers set the chart's invalid-data message, open context
' menus from label clicks, and show a chart's DataTable in a modal frmMISZoom. Every routine
' catches its own errors and shows them in a message box instead of passing them on.
Partial Public Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Zoom Details"

    ''' <summary>
    ''' Lists leads with status id 0 for the employee in gl_EmpID and applies no date limit, unlike
    ''' the won, lost, contacted and quotation lists below.
    ''' </summary>
    Private Sub wp_Dash_Lead_Open()
        Try
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim ls_Query, ls_Title As String

            ' A zero count stops here without building a query. Label text that is not numeric
            ' makes CDbl throw, and the Catch below reports it.
            If CDbl(lblOpenLeads.Text) = 0 Then
                MsgBox("No Open Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            ' The joins are nested in parentheses: ten LEFT JOINs with nine opening parentheses,
            ' one closed after each join except the last. Adding a join means adding one more
            ' opening parenthesis at the front and closing it after the new ON clause. usrChild is
            ' joined once per lookup under a different alias so that each usrcName becomes its own
            ' column. LEFT joins keep a lead even when a lookup id has no match, in which case
            ' that column is null. The WHERE on status id 0 is already part of this base text.
            ls_Query = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date]," & _
                       ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                       " AS [Lead Time],  Customer.cusName AS [Customer], Enquiry.enqName AS [Name],  Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile],  Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region],  Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage],  Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount],  Enquiry.enqNextFupDate AS [Next Followup Date]," & _
                       ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", "" & 2, ":") & _
                       " AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Notes],  Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes],  Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], T1.tName AS [Team]" & _
                       " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                       " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                       " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                       " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                       " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                       " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                       " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                       " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
                       "LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                       " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                       " WHERE Enquiry.enqStatus_syscID = 0 "


            ' The base text already ends in a WHERE clause, so conditions the builder adds extend
            ' that clause.
            lo_ConditionBuilder.BaseQuery = ls_Query

            ' Equality test on the lead's employee id, typed as numeric. Nothing fills the
            ' second-value slot, which the Between calls elsewhere use for the end date.
            lo_ConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            ' The SQL returned here is the full query handed to the zoom window.
            ls_Query = lo_ConditionBuilder.GetQuery()


            ' A new window is created on each call and stored in the shared go_frmZoomDetails,
            ' replacing the reference to any earlier one.
            go_frmZoomDetails = New frmZoomDetails
            ls_Title = "Open Leads"


            ls_Query = ls_Query
            ' Title, query and export flag are all set before Show, which is where the form's Load
            ' event first runs.
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            ' Setting MdiParent before Show makes the list open as a maximized child inside
            ' ow_Main rather than as a separate top-level window.
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            ' Errors from building the query or opening the window are reported here and not
            ' passed on, so the dashboard stays open.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists leads with status id 1 for the employee in gl_EmpID, limited to those whose status
    ''' date falls in the period from clsApp.DatePeriod.Current.Month.
    ''' </summary>
    Private Sub wp_Dash_Lead_Won()
        Try
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim ls_Query, ls_Title As String
            Dim ldt_StartDate, ldt_EndDate As Date

            If CDbl(lblWonLeads.Text) = 0 Then
                MsgBox("No Won Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            ' The start and end dates returned here become the Between bounds on enqStatusDate
            ' below.
            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' Adds payment columns to the lead columns, using eight nested LEFT JOINs. sysChild
            ' and the reason lookup from usrChild are joined without an alias, so Closure and
            ' Reason refer to those bare table names.
            ls_Query = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                       ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                       " AS [Lead Time],  Customer.cusName AS [Customer],Enquiry.enqName AS [Name],  Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address],  Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],   CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure,  usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Won Date],enqRefferredby AS [Referred By],  Enquiry.enqStatusRemarks AS [Won Notes], enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount],  Enquiry.enqIncentive AS Incentive, Region.usrcName AS Region,  Enquiry.enqPaymentDate AS [Payment Date], [Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name], Enquiry.enqChequeNo AS [Cheque No], Enquiry.enqAmountPaid AS [Amount Paid],  Enquiry.enqPaymentRemark AS [Payment Notes], Employee.empName AS [Assigned To],T1.tName AS [Team] " & _
                       " FROM ((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID)  LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID)  LEFT JOIN Employee ON Enquiry.empID = Employee.empID)  LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID)  LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID)  LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                       " WHERE Enquiry.enqStatus_syscID = 1 "

            lo_ConditionBuilder.BaseQuery = ls_Query

            ' This filter is on Employee.empID rather than Enquiry.empID. Under the LEFT JOIN, a
            ' lead with no matching Employee row has a null here and is left out; for matched rows
            ' the two ids are equal.
            lo_ConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            ' A lead whose status date is outside the period, or is null, fails the Between and is
            ' left out.
            lo_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)
            ls_Query = lo_ConditionBuilder.GetQuery()

            go_frmZoomDetails = New frmZoomDetails
            ls_Title = "Won Leads"


            ls_Query = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists leads with status id 2 for the employee in gl_EmpID whose status date falls in the
    ''' current period. It uses the same columns as the won list minus the payment fields, so it
    ''' needs seven joins.
    ''' </summary>
    Private Sub wp_Dash_Lead_Lost()
        Try
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim ls_Query, ls_Title As String
            Dim ldt_StartDate, ldt_EndDate As Date

            If CDbl(lblLostLeads.Text) = 0 Then
                MsgBox("No Lost Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            ' These dates bound enqStatusDate in the Between condition below.
            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ls_Query = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                      ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                      " AS [Lead Time],  Customer.cusName AS [Customer],Enquiry.enqName AS [Name],  Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address],  Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],   CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure,  usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Lost Date],enqRefferredby AS [Referred By],  Enquiry.enqStatusRemarks AS [Lost Notes], enqAmount AS [Amount], Region.usrcName AS Region,  Employee.empName AS [Assigned To],T1.tName AS [Team] " & _
                     " FROM (((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID)  LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID)  LEFT JOIN Employee ON Enquiry.empID = Employee.empID)  LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID)  LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID)  LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                     " WHERE Enquiry.enqStatus_syscID = 2 "


            lo_ConditionBuilder.BaseQuery = ls_Query

            ' Filters on the lead's own empID, so a lead whose employee row is missing is still
            ' listed, with an empty Assigned To.
            lo_ConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            ' The lead is included only if its status date lies between the period's start and end
            ' dates.
            lo_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)
            ls_Query = lo_ConditionBuilder.GetQuery()

            go_frmZoomDetails = New frmZoomDetails
            ls_Title = "Lost Leads"


            ls_Query = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists open leads (status id 0) of the employee in gl_EmpID whose next follow-up date is
    ''' today or earlier, or is not set.
    ''' </summary>
    Private Sub wp_Dash_Followup_Pending()
        Try
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            ' This second builder has no BaseQuery. It is used only to render the single date
            ' condition as text, which is then spliced into the main query by hand.
            Dim lo_ConditionBuilderF As New ClsConditionBuilder
            Dim ls_Query, ls_Title, ls_NextFupDate As String

            If CDbl(lblPendingLeads.Text) = 0 Then
                MsgBox("No Pending Follow Ups.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            ls_Query = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                       ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                       " AS [Lead Time], Customer.cusName AS [Customer],Enquiry.enqName AS [Name],  Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile],  Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region],  Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName as [Lead Stage], Enquiry.enqRefferredBy AS [Refferred By], Enquiry.enqAmount AS [Amount],  Enquiry.enqNextFupDate AS [Next Followup Date]," & _
                       ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                       " AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Notes],  Enquiry.enqRemindOn AS [Remind On], Enquiry.enqRemarks AS [Notes],  Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], T1.tName AS [Team] " & _
                       " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                       " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                       " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                       " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                       " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                       " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                       " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                       " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
                       "LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                       "LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                       " WHERE Enquiry.enqStatus_syscID=0  "

            lo_ConditionBuilder.BaseQuery = ls_Query

            ' Applies the employee filter to the main query before the hand-built date clause is
            ' appended.
            lo_ConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            ls_Query = lo_ConditionBuilder.GetQuery()


            ' Now.Date is today at midnight. With less-than-or-equal, a follow-up dated yesterday
            ' or today qualifies and one dated tomorrow does not.
            lo_ConditionBuilderF.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            ls_NextFupDate = lo_ConditionBuilderF.GetQuery()

            ' The OR with Is Null also counts leads that have no next follow-up date. The
            ' surrounding parentheses keep that OR from overriding the status and employee
            ' conditions before it. For example, follow-ups dated yesterday, today and blank are
            ' listed, and one dated tomorrow is not.
            ls_NextFupDate = " AND (" & ls_NextFupDate & " Or Enquiry.enqNextFupDate Is Null) "

            ' The text is appended after GetQuery, so it relies on the query ending inside a WHERE
            ' clause that AND can extend, which the base query's status condition provides.
            ls_Query = ls_Query + ls_NextFupDate

            go_frmZoomDetails = New frmZoomDetails
            ls_Title = "Pending Follow ups"


            ls_Query = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists follow-up records, not leads, in the current period, so a lead contacted several times
    ''' appears once per follow-up.
    ''' </summary>
    Private Sub wp_Dash_FollowUp_Contacted()
        Try
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim ls_Query, ls_Title As String
            Dim ldt_StartDate, ldt_EndDate As Date

            If CDbl(lblContactLeads.Text) = 0 Then
                MsgBox("No Contacted Follow ups.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            ' These dates bound Followup.fupDate in the Between condition below.
            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' The joins start from Followup and reach the lead through Enquiry. This base text has
            ' no WHERE, unlike the lead lists above.
            ls_Query = "SELECT Followup.enqID AS [Lead No], Customer.cusName AS [Customer], Enquiry.enqName AS [Name],enqAddress AS [Address],enqTelephone AS [Telephone],enqMoblie AS [Mobile],enqEmail AS [Email],  Region.usrcName AS Region, Followup.fupDate AS [Followup Date], " & _
                        ClsFieldParser.FormatTimeField("Followup.fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        " AS [Followup Time], FollowupType.usrcName AS [Followup Type],  Followup.fupRemarks AS [Followup Notes],  Followup.fupNextDate AS [Next Followup Date], " & _
                        ClsFieldParser.FormatTimeField("Followup.fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        "  AS [Next Followup Time],  Followup.fupNextRemarks AS [Next Followup Notes],Employee.empName AS [Assigned To],  T1.tName AS [Team] " & _
                        " FROM (((((Followup LEFT JOIN Employee ON Followup.empID = Employee.empID)  LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID)  LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS FollowupType ON Followup.fupType_usrcID = FollowupType.usrcID) LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID "

            lo_ConditionBuilder.BaseQuery = ls_Query

            ' Filters on the lead's employee, while Assigned To shows the employee joined through
            ' Followup.empID. The two can differ when someone else recorded the follow-up.
            lo_ConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            ' Only follow-ups dated inside the period are listed. Their next dates are not
            ' checked.
            lo_ConditionBuilder.Add("Followup.fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Query = lo_ConditionBuilder.GetQuery()

            go_frmZoomDetails = New frmZoomDetails
            ls_Title = "Contacted Follow ups"


            ls_Query = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists quotation headers of the employee in gl_EmpID whose quotation date falls in the
    ''' current period.
    ''' </summary>
    Private Sub wp_Dash_Quotation()
        Try
            Dim lo_ConditionBuilder As New ClsConditionBuilder
            Dim ls_Query, ls_Title As String
            Dim ldt_StartDate, ldt_EndDate As Date

            If CDbl(lblQuotLeads.Text) = 0 Then
                MsgBox("No Quotations.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            clsApp.DatePeriod.Current.Month(ldt_StartDate, ldt_EndDate)

            ' QuotationHeader is aliased qh. Team and Assigned To come from the header's own tID
            ' and empID, not from the linked lead.
            ls_Query = "SELECT qhno AS [Quotation No],qh.enqid AS [Lead No],qhdate AS [Quotation Date], qhName AS [Name],qhgrossamount AS [Gross Amount],qhtaxamount AS [Tax Amount], qhnetamount AS [Net Amount],Employee.empName AS [Assigned To], T1.tName AS [Team] " & _
                       " FROM ((QuotationHeader AS qh LEFT JOIN Enquiry ON qh.enqID = Enquiry.enqID) LEFT JOIN Employee ON qh.empID = Employee.empID) LEFT JOIN Team AS T1 ON qh.tID = T1.tID "

            lo_ConditionBuilder.BaseQuery = ls_Query

            lo_ConditionBuilder.Add("qh.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            ' The Between bounds come from clsApp.DatePeriod.Current.Month above.
            lo_ConditionBuilder.Add("qh.qhdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_StartDate, ldt_EndDate, True)

            ls_Query = lo_ConditionBuilder.GetQuery()


            go_frmZoomDetails = New frmZoomDetails
            ls_Title = "Quotation"

            ls_Query = ls_Query
            go_frmZoomDetails.pTitle = ls_Title
            go_frmZoomDetails.pQuery = ls_Query
            go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel

            go_frmZoomDetails.Focus()
            go_frmZoomDetails.MdiParent = ow_Main
            go_frmZoomDetails.WindowState = FormWindowState.Maximized
            go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region "Pie Chart"

    ''' <summary>
    ''' Raised by the lead pie chart when its data cannot be plotted. It replaces the chart's
    ''' message with a centred grey No Data. label.
    ''' </summary>
    Private Sub ucPieChartLead_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartLead.InvalidDataReceived
        Try

            ' Change the text displayed in the chart when data is invalid
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best fit keeps the 12-point bold font set above instead of letting the
            ' chart resize the text.
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same No Data. styling for the follow-up pie chart.
    ''' </summary>
    Private Sub ucPieChartFollowUp_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPieChartFollowUp.InvalidDataReceived
        Try

            ' Change the text displayed in the chart when data is invalid
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same No Data. styling, written for the closure pie chart.
    ''' </summary>
    Private Sub ucPieChartClosure_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try

            ' Change the text displayed in the chart when data is invalid
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.VerticalAlign = System.Drawing.StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the lead pie chart's current data in a modal zoom window.
    ''' </summary>
    Private Sub tsmiLeadZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiLeadZoom.Click
        ' The wait cursor is set outside the Try and reset after the Catch, so it returns to the
        ' arrow whether or not an error was reported.
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ldt_Table As New DataTable

            Dim obj As New frmMISZoom
            obj.pTitle = ws_PieChartTitle_Lead
            ' PNG export permission reuses the same flag that controls Excel export on the zoom
            ' lists.
            obj.pCanExportToPng = wb_CanExportToExcel

            ' DataSource is typed Object, so this assignment converts it at run time. A source
            ' that is not a DataTable throws InvalidCastException, which the Catch below reports.
            ldt_Table = ucPieChartLead.DataSource
            obj.pDataTable = ldt_Table
            ' ShowDialog blocks until the window closes. A form shown modally is not disposed on
            ' close, so Dispose releases it afterwards.
            obj.ShowDialog()
            obj.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the follow-up pie chart's data the same way as the lead chart zoom above.
    ''' </summary>
    Private Sub tsmiFupZoom_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsmiFupZoom.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ldt_Table As New DataTable

            Dim obj As New frmMISZoom
            obj.pTitle = ws_PieChartTitle_FollowUp
            obj.pCanExportToPng = wb_CanExportToExcel

            ' The same run-time conversion applies: a non-DataTable source is reported by the
            ' Catch.
            ldt_Table = ucPieChartFollowUp.DataSource
            obj.pDataTable = ldt_Table
            obj.ShowDialog()
            obj.Dispose()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the cmsEnquiry menu 10 pixels right of and 15 pixels below the label's top-left
    ''' corner.
    ''' </summary>
    Private Sub lblPchartLead_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartLead.Click
        Try
            cmsEnquiry.Show(lblPchartLead, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the cmsFollowUp menu at the same 10, 15 offset from its label.
    ''' </summary>
    Private Sub lblPchartFupType_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartFupType.Click
        Try
            cmsFollowUp.Show(lblPchartFupType, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

End Class
