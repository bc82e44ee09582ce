' Fills a personal sales dashboard with counts and amounts for the employee in
' ObjectForm.gl_EmpID, and opens detail lists from it. Each wp_Fill_ method shown builds one or
' two SQL statements with ClsConditionBuilder. It adds an empID filter and, for most figures, a
' current-month date range, then reads one value through Access.GetSingleValue and writes it to a
' label. Load blanks the count labels, writes the month heading, calls wp_Fill and then
' wp_CheckViewRights, and maximizes the form; the refresh picture calls wp_Fill again.
' Double-clicking a count label opens a drill-down only when lg_Edition is 5, and wp_Dash_Lead_New
' shows its rows in a frmZoomDetails child of the main window.
#Region "Imports"
Imports PririLio
#End Region

Partial Public Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Declarations "

#End Region

#Region "Fill Data"
    ''' <summary>
    ''' Counts the employee's enquiries created this month and sums their enqAmount, filling
    ''' lblNewLeads and lblNewAmount. Both queries use the same enqDate range and empID filter, so
    ''' the amount covers exactly the leads counted. The wait cursor is set before the Try and reset
    ''' after it, so it returns to the arrow whether the queries succeed or the Catch reports an
    ''' error.
    ''' </summary>
    Private Sub wp_Fill_New()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB As ClsConditionBuilder
            Dim lo_Amount As Long
            Dim lo_Leads As Long
            Dim ls_Query As String
            Dim dt1, dt2 As Date

            lo_CB = New ClsConditionBuilder
            ' The dt1 and dt2 filled here feed the Between filter of both queries below, so the
            ' count and the sum share the same bounds.
            clsApp.DatePeriod.Current.Month(dt1, dt2)

            ls_Query = "SELECT COUNT(enqID) FROM Enquiry "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)

            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Query = lo_CB.GetQuery
            ' COUNT returns a row even when nothing matches, so a month with no enquiries gives
            ' zero rather than no value.
            lo_Leads = Access.GetSingleValue(ls_Query)

            ' A new builder is made for the sum so that it starts with none of the conditions
            ' added for the count.
            lo_CB = Nothing
            lo_CB = New ClsConditionBuilder
            ' SUM over no rows yields Null; FieldIsNull supplies 0 in that case, so the value
            ' reaching the Long is 0 rather than Null.
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            ' Storing the result in a Long rounds any fractional total to a whole number before it
            ' is formatted.
            lo_Amount = Access.GetSingleValue(ls_Query)

            lblNewLeads.Text = lo_Leads
            ' The last placeholder is "0", so a month with no amount shows "0", not a blank
            ' label. Any comma between digit placeholders turns on grouping,
            ' so the group sizes come from the current culture rather than the spacing of this
            ' pattern.
            lblNewAmount.Text = Format(lo_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Counts and sums the employee's enquiries with status 0 with no date filter at all, so these
    ''' labels show the whole backlog rather than this month's activity. The status test is already
    ''' in the base query's WHERE clause; the builder contributes only the empID condition.
    ''' </summary>
    Private Sub wp_Fill_Open()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB As ClsConditionBuilder
            Dim lo_Amount As Long
            Dim lo_Leads As Long
            Dim ls_Query As String


            lo_CB = New ClsConditionBuilder
            ls_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 0"
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            lo_Leads = Access.GetSingleValue(ls_Query)

            lo_CB = Nothing
            lo_CB = New ClsConditionBuilder
            ' Same Null-to-0 guard as the new-lead sum; the status filter must stay identical to
            ' the count query above so both labels describe the same rows.
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 0 "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            lo_Amount = Access.GetSingleValue(ls_Query)


            lblOpenLeads.Text = lo_Leads
            ' Same pattern as lblNewAmount, so every amount label groups its digits alike.
            lblOpenAmount.Text = Format(lo_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Counts status-1 enquiries whose enqStatusDate falls in the current month, so a lead created
    ''' in an earlier month still counts if its status was set this month. Unlike the other sums
    ''' here, the amount comes from enqBookedAmount rather than enqAmount.
    ''' </summary>
    Private Sub wp_Fill_Won()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB As ClsConditionBuilder
            Dim lo_Amount As Long
            Dim lo_Leads As Long
            Dim ls_Query As String
            Dim dt1, dt2 As Date

            lo_CB = New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(dt1, dt2)

            ls_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 1 "
            lo_CB.BaseQuery = ls_Query
            ' Filtering on enqStatusDate, not enqDate, ties the figure to when the status was
            ' recorded; the sum below uses the same column and range to stay consistent with the
            ' count.
            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Query = lo_CB.GetQuery
            lo_Leads = Access.GetSingleValue(ls_Query)

            lo_CB = Nothing
            lo_CB = New ClsConditionBuilder
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqBookedAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 1 "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Query = lo_CB.GetQuery
            lo_Amount = Access.GetSingleValue(ls_Query)

            lblWonLeads.Text = lo_Leads
            lblWonAmount.Text = Format(lo_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Mirrors wp_Fill_Won for status 2, with the same enqStatusDate month range and empID filter,
    ''' but the total is taken from enqAmount.
    ''' </summary>
    Private Sub wp_Fill_Lost()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB As ClsConditionBuilder
            Dim lo_Amount As Long
            Dim lo_Leads As Long
            Dim ls_Query As String
            Dim dt1, dt2 As Date

            lo_CB = New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(dt1, dt2)
            ls_Query = "SELECT COUNT(enqID) FROM Enquiry WHERE enqStatus_syscID = 2 "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            lo_Leads = Access.GetSingleValue(ls_Query)

            lo_CB = Nothing
            lo_CB = New ClsConditionBuilder
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(enqAmount)", 0) & " FROM Enquiry WHERE enqStatus_syscID = 2 "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            lo_Amount = Access.GetSingleValue(ls_Query)

            lblLostLeads.Text = lo_Leads
            lblLostAmount.Text = Format(lo_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Counts the employee's status-0 enquiries whose next follow-up is due today or earlier, or
    ''' has no date at all. The status and empID part comes from data_CB; the due-date part is built
    ''' separately by lo_CB and appended as its own AND group.
    ''' </summary>
    Private Sub wp_Fill_FupPending()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB, data_CB As ClsConditionBuilder
            Dim ls_Query, ls_ReportQuery As String
            Dim lo_Leads As Long

            data_CB = New ClsConditionBuilder
            ls_ReportQuery = ""

            lo_CB = New ClsConditionBuilder
            ls_Query = " SELECT  " & ClsFieldParser.FieldIsNull("COUNT(enqID)", 0) & " FROM Enquiry " & _
                        " WHERE enqStatus_syscID = 0 "

            data_CB.BaseQuery = ls_Query
            data_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Query = data_CB.GetQuery

            ' Now.Date drops the time of day, so with LesserThanEquals a follow-up dated today
            ' counts as pending all day.
            lo_CB.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            ls_ReportQuery = lo_CB.GetQuery
            ' The parentheses keep "due or undated" as one condition; without them AND binds
            ' tighter than Or, and every undated enquiry of any status or employee would be
            ' counted.
            ls_ReportQuery = " AND (" & ls_ReportQuery & " Or Enquiry.enqNextFupDate Is Null) "
            ls_Query &= ls_ReportQuery

            lo_Leads = Access.GetSingleValue(ls_Query)
            lblPendingLeads.Text = lo_Leads

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Counts Followup rows, not enquiries, dated this month by fupDate, so one enquiry contacted
    ''' three times adds three to lblContactLeads.
    ''' </summary>
    Private Sub wp_Fill_FupContacted()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB As ClsConditionBuilder
            Dim ls_Query As String
            Dim lo_Leads As Long
            Dim dt1, dt2 As Date

            lo_CB = New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(dt1, dt2)

            ls_Query = " SELECT COUNT(fupID) FROM Followup  " & _
                    "LEFT JOIN Enquiry AS enq ON Followup.enqID=enq.enqID "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            ' Although the join is LEFT, this condition on enq.empID drops follow-ups with no
            ' matching enquiry, because their empID is Null and fails the equality.
            lo_CB.Add("enq.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            ls_Query = lo_CB.GetQuery

            lo_Leads = Access.GetSingleValue(ls_Query)
            lblContactLeads.Text = lo_Leads

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Counts this month's QuotationHeader rows for the employee by qhDate and sums their
    ''' qhNetAmount; both queries share the same range and employee filter, as in wp_Fill_New.
    ''' </summary>
    Private Sub wp_Fill_Quotation()

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lo_CB As ClsConditionBuilder
            Dim lo_Amount As Long
            Dim lo_Leads As Long
            Dim ls_Query As String
            Dim dt1, dt2 As Date

            lo_CB = New ClsConditionBuilder
            clsApp.DatePeriod.Current.Month(dt1, dt2)

            ls_Query = " SELECT COUNT(qhID) FROM QuotationHeader "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            lo_Leads = Access.GetSingleValue(ls_Query)

            lo_CB = Nothing
            lo_CB = New ClsConditionBuilder
            ls_Query = "SELECT " & ClsFieldParser.FieldIsNull("SUM(qhNetAmount)", 0) & " FROM QuotationHeader "
            lo_CB.BaseQuery = ls_Query
            lo_CB.Add("qhDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ls_Query = lo_CB.GetQuery
            lo_Amount = Access.GetSingleValue(ls_Query)

            lblQuotLeads.Text = lo_Leads
            lblQuotAmount.Text = Format(lo_Amount, "##,##,##,##0")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub
#End Region

#Region "Events"
    ''' <summary>
    ''' Re-applies the "My Dashboard" title on each client-size change; Load clears Me.Text, so the
    ''' title comes from here, including when Load maximizes the form.
    ''' </summary>
    Private Sub frmDash_My_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor

        Try
            gp_SetFormTitle(Me, "My Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Clears the shared objfrmDash_My reference as the form closes, so that variable no longer
    ''' points at this closing dashboard.
    ''' </summary>
    Private Sub frmDash_My_FormClosing(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            objfrmDash_My = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub frmDash_My_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            ' Escape asks for confirmation first; only a Yes answer closes the form through
            ' wp_Close.
            If e.KeyValue = System.Windows.Forms.Keys.Escape Then
                Dim li_MsgBox As Long

                li_MsgBox = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")

                If li_MsgBox = MsgBoxResult.Yes Then
                    wp_Close()
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Single close path shared by the Escape key and the exit button; closing raises FormClosing,
    ''' which clears objfrmDash_My.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Blanks the count labels before filling, so a query that fails leaves its label empty. The
    ''' fill runs before wp_CheckViewRights, and maximizing comes last.
    ''' </summary>
    Private Sub frmDash_My_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Cursor = Cursors.WaitCursor

        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            Me.lblCurrMonth.Focus()
            Me.lblNewLeads.Text = ""
            Me.lblOpenLeads.Text = ""
            Me.lblWonLeads.Text = ""
            Me.lblLostLeads.Text = ""
            Me.lblCancelLeads.Text = ""
            Me.lblPendingLeads.Text = ""
            Me.lblContactLeads.Text = ""
            Me.lblQuotLeads.Text = ""

            ' Writes the heading as an abbreviated month name and four-digit year, spelled in the
            ' current culture.
            Me.lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")
            wp_Fill()
            wp_CheckViewRights()
            Me.WindowState = FormWindowState.Maximized

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDashExit.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Re-runs wp_Fill so the labels reflect changes made since the form opened.
    ''' </summary>
    Private Sub picRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picRefresh.Click
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
#End Region

#Region "Double Click Events"
    ''' <summary>
    ''' Drill-down happens only when lg_Edition is 5; any other value falls through the Select Case
    ''' and the double-click does nothing beyond the cursor change.
    ''' </summary>
    Private Sub lblNewLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNewLeads.DoubleClick

        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_New()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Same edition gate as lblNewLeads_DoubleClick, calling the open-lead drill-down.
    ''' </summary>
    Private Sub lblOpenLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblOpenLeads.DoubleClick


        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_Open()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub lblWonLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblWonLeads.DoubleClick


        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_Won()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub lblLostLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblLostLeads.DoubleClick


        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_Lead_Lost()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    Private Sub lblPendingLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPendingLeads.DoubleClick


        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_Followup_Pending()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub lblContactLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblContactLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_FollowUp_Contacted()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub lblQuotLeads_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblQuotLeads.DoubleClick
        Me.Cursor = Cursors.WaitCursor

        Try

            Select Case lg_Edition
                Case 5

                    wp_Dash_Quotation()

            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region


    ''' <summary>
    ''' Opens the rows behind lblNewLeads in a zoom window, using the same empID and enqDate month
    ''' filters as wp_Fill_New so the list lines up with the count. The count check comes first so
    ''' an empty list is never opened.
    ''' </summary>
    Private Sub wp_Dash_Lead_New()

        Try
            Dim lo_CB, data_CB As ClsConditionBuilder
            Dim ls_Query, ls_ReportQuery As String
            Dim ls_Title As String
            Dim dt1, dt2 As Date

            data_CB = New ClsConditionBuilder

            ' The label holds the count written by wp_Fill_New and is compared as a number; zero
            ' shows a message and leaves before any query is built.
            If lblNewLeads.Text = 0 Then
                MsgBox("No New Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            clsApp.DatePeriod.Current.Month(dt1, dt2)

            ' The FROM clause nests its joins: nine opening parentheses match the nine joins
            ' before Team, each closed after its ON condition, and Team is joined last outside
            ' them. Adding a lookup means one more "(" at the start and one ")" after its ON.
            ' Every join is LEFT, so an enquiry missing a customer, employee, team or lookup value
            ' still appears with those columns Null. usrChild is joined six times under different
            ' aliases, one per lookup column.
            ls_Query = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                        ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], Stage.usrcName AS [Lead Stage], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Followup Date]," & _
                        ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Followup Time], Enquiry.enqNextFupRemarks AS [Next Followup Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], T1.tName AS [Team]" & _
                        " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                              " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID "

            data_CB.BaseQuery = ls_Query
            ' empID is qualified with Enquiry because Employee, joined above, also has an empID
            ' column.
            data_CB.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)
            data_CB.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dt2, True)

            ls_Query = data_CB.GetQuery

            '--- Zoom Window
            ObjectForm.go_frmZoomDetails = New frmZoomDetails
            ' The new frmZoomDetails replaces whatever ObjectForm.go_frmZoomDetails held; title,
            ' query and export flag are all set before Show so the window has them when it loads.
            ls_Title = "New Leads"
            ls_ReportQuery = ls_Query
            ObjectForm.go_frmZoomDetails.pTitle = ls_Title
            ObjectForm.go_frmZoomDetails.pQuery = ls_ReportQuery
            ' wb_CanExportToExcel is passed through as it is, so the zoom window's export option
            ' follows this form's setting.
            ObjectForm.go_frmZoomDetails.pCanExportToExcel = wb_CanExportToExcel
            ObjectForm.go_frmZoomDetails.Focus()
            ' Setting MdiParent to BasCommon.ow_Main makes the list a child window inside the main
            ' form rather than a separate top-level window.
            ObjectForm.go_frmZoomDetails.MdiParent = BasCommon.ow_Main
            ObjectForm.go_frmZoomDetails.WindowState = FormWindowState.Maximized
            ObjectForm.go_frmZoomDetails.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


End Class
