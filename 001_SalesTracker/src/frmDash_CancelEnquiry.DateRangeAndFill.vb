' Builds a cancellation dashboard for one employee or team and refreshes it when the date range
' changes or Show is clicked. Choosing a preset range sets the From and To pickers. The refresh
' then runs only for whichever of the form-level wl_EmpID or wl_TeamID is nonzero. wp_Fill reads
' the pickers, runs four grouped queries restricted to status id 3 and that employee, and binds
' each result to a chart and, for three of them, a grid whose percent column is filled in
' afterwards. The ITransaction members other than wp_Fill have empty bodies.
Imports Infragistics.Win.UltraWinGrid
Imports SalesTracker.ClsConditionBuilder
Imports System.Data.SqlClient


Partial Public Class frmDash_CancelEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Sets the pickers from the chosen preset, then runs the same refresh as btnShow_Click. A
    ''' preset not listed leaves the pickers as they are but still refreshes. Any exception is shown
    ''' in a message box, and the cursor is reset after either catch.
    ''' </summary>
    Private Sub cboDateRange_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboDateRange.SelectionChangeCommitted

        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ToDate As String
            Dim wl_SingleMonth As String
            Dim wl_ToMonth As String
            Dim wl_FromDate As DateTime

            Dim working_date As DateTime
            Dim wl_Days As Integer
            Dim wl_DateName As Integer

            ToDate = ""
            wl_ToMonth = ""
            wl_Days = 0
            wl_DateName = 0
            wl_SingleMonth = cboDateRange.Text

            Select Case wl_SingleMonth

                ' The From date walks back to the most recent Monday, or is today on a Monday. The
                ' To date is today.
                Case "This Week"
                    wl_SingleMonth = cboDateRange.Text
                    ToDate = Now.Date
                    working_date = Now.Date
                    wl_DateName = Now.DayOfWeek
                    If working_date.Date.DayOfWeek = DayOfWeek.Monday Then
                        dtpFromDate.Value = working_date
                        dtpToDate.Value = ToDate
                    Else
                        ' Sunday is 0 in DayOfWeek, so it becomes 7. The loop can then step back
                        ' up to a full week. On a Sunday it takes six steps to reach Monday, and
                        ' on a Thursday (4) it takes three.
                        If wl_DateName = 0 Then wl_DateName = 7
                        wl_Days = wl_DateName
                        Do Until wl_Days < 1
                            working_date = working_date.AddDays(-1)
                            If working_date.Date.DayOfWeek = DayOfWeek.Monday Then
                                dtpFromDate.Value = working_date
                                dtpToDate.Value = ToDate
                                Exit Do
                            End If
                            wl_Days = wl_Days - 1
                        Loop
                    End If

                Case "Last Week"
                    ' Sunday is counted as 7 here, so this is the most recent Sunday before
                    ' today. The range is the Monday six days earlier through that
                    ' Sunday. On a Wednesday it ends three days back.
                    Dim ld_LastSunday As DateTime = (Now.Date.AddDays(0 - If(Now.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Now.DayOfWeek))))
                    Dim ld_WeekMonday As DateTime = ld_LastSunday.AddDays(-6)
                    dtpFromDate.Value = ld_WeekMonday
                    dtpToDate.Value = ld_LastSunday
                Case "This Month"
                    ' The month number stored here is not read again in this branch. The range is
                    ' the 1st through today.
                    wl_SingleMonth = Now.Month
                    ' The 1st of the month is built from its parts, whatever the culture's date order.
                    wl_FromDate = New DateTime(Now.Year, Now.Month, 1)
                    ToDate = Now.Date
                    dtpFromDate.Value = wl_FromDate
                    dtpToDate.Value = ToDate
                Case "Last Month"
                    Dim wl_Date As DateTime
                    ' AddMonths clamps to a valid day, so 31 March becomes 29 February 2024. The
                    ' year is then correct in January too, where it gives December of the year
                    ' before.
                    wl_Date = Now.Date
                    wl_Date = wl_Date.AddMonths(-1)
                    wl_ToMonth = "01" & "/" & wl_Date.Month & "/" & wl_Date.Year
                    dtpFromDate.Value = New DateTime(wl_Date.Year, wl_Date.Month, 1)
                    ' DaysInMonth gives the last day of the previous month, for example 29 for
                    ' February 2024. The picker value is built from the parts directly.
                    ToDate = DateTime.DaysInMonth(wl_Date.Year, wl_Date.Month) & "/" & wl_Date.Month & "/" & wl_Date.Year

                    dtpToDate.Value = New DateTime(wl_Date.Year, wl_Date.Month, DateTime.DaysInMonth(wl_Date.Year, wl_Date.Month))
                Case "Today"
                    ' The string round-trip through wl_SingleMonth gives back a date at midnight.
                    ' From and To are both that day.
                    wl_SingleMonth = Now.Date
                    wl_FromDate = wl_SingleMonth
                    ToDate = wl_SingleMonth
                    dtpFromDate.Value = wl_FromDate
                    dtpToDate.Value = ToDate
                Case "Yesterday"
                    ' Both pickers are set to yesterday, so the range covers one calendar day.
                    wl_SingleMonth = Now.Date
                    wl_SingleMonth = CDate(wl_SingleMonth).AddDays(-1)
                    wl_FromDate = wl_SingleMonth
                    ToDate = wl_SingleMonth
                    dtpFromDate.Value = wl_FromDate
                    dtpToDate.Value = ToDate
                Case "Last 7 Days"
                    ' From is seven days before today and To is today. On the 10th this gives the
                    ' 3rd through the 10th.
                    wl_SingleMonth = Now.Date
                    wl_SingleMonth = CDate(wl_SingleMonth).AddDays(-7)
                    wl_FromDate = wl_SingleMonth
                    ToDate = Now.Date
                    dtpFromDate.Value = wl_FromDate
                    dtpToDate.Value = ToDate
                Case "Last 30 Days"
                    wl_SingleMonth = Now.Date
                    ' On 31 March this gives 1 March through 31 March.
                    wl_SingleMonth = CDate(wl_SingleMonth).AddDays(-30)
                    wl_FromDate = wl_SingleMonth
                    ToDate = Now.Date
                    dtpFromDate.Value = wl_FromDate
                    dtpToDate.Value = ToDate

            End Select

            ' An employee refresh and a team refresh can both run. Both name routines write
            ' lblEmpName, so the team name, written second, is the one left showing.
            Try
                If Not wl_EmpID = 0 Then
                    Call wp_Fill()
                    Call wp_FillEmployeeName()
                End If

                If Not wl_TeamID = 0 Then
                    Call wp_FillTeamName()
                    Call wp_FillTeamData()
                End If

            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Re-runs the dashboard queries for the current pickers without changing the range.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor

        Try

            If Not wl_EmpID = 0 Then
                Call wp_Fill()
                Call wp_FillEmployeeName()
            End If

            If Not wl_TeamID = 0 Then
                Call wp_FillTeamName()
                Call wp_FillTeamData()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Sets the text and style shown when the chart reports invalid data. The same settings are
    ''' repeated for the other three charts. FontSizeBestFit is off so the 12 pt bold font is kept
    ''' rather than resized.
    ''' </summary>
    Private Sub ultraPieProductChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieProductChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieProductValue_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieProductValue.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraCancelEnquiryChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraCancelEnquiryChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieReasonChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieReasonChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    ''' <summary>
    ''' Holds no Return, so it yields the Boolean default False.
    ''' </summary>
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
    ''' Runs the four dashboard queries in order: cancelled count per status date, count per reason,
    ''' count per product and amount per product. Each query gets a fresh ClsConditionBuilder, which
    ''' adds the date-range condition to the base query. GROUP BY is appended only after GetQuery,
    ''' so the condition sits in the WHERE clause ahead of it. An empty result clears that chart's
    ''' or grid's data source. Any exception stops the remaining queries and is shown in a message
    ''' box.
    ''' </summary>
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Dim ldt_Enquiry As DataTable = New DataTable()
        Dim ldt_Reason As DataTable = New DataTable()
        Dim ldt_Product As DataTable = New DataTable()
        Dim ldt_ProductValue As DataTable = New DataTable()
        Dim wl_Sum As Double = 0

        Dim lo_Clear As ClsConditionBuilder = New ClsConditionBuilder

        ' These form-level strings are set for other code. The queries below take the picker
        ' values directly through the builder.
        ls_FromDate = Format(dtpFromDate.Value, "yyyy/MM/dd")
        ls_ToDate = Format(dtpToDate.Value, "yyyy/MM/dd")

        Try
            ' The edition picks the SQL dialect. Editions 1, 3, 4 and 6 use Access-style
            ' format/iif/cdbl, and 5 and 7 use SQL Server convert style 103 and two-argument
            ' isnull. The product queries further down share one text for all editions.
            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], format(Enquiry.enqStatusDate,'dd-MMM-yyyy') AS [Date] " & _
                            "FROM(Enquiry) WHERE Enquiry.enqStatus_syscID = 3 And Enquiry.empID = " & wl_EmpID
                Case 5, 7
                    ls_SQL = "SELECT Count(Enquiry.enqID) AS [Enquiry], convert(varchar,Enquiry.enqStatusDate,103) AS [Date] " & _
                            "FROM Enquiry WHERE Enquiry.enqStatus_syscID = 3 And Enquiry.empID = " & wl_EmpID
            End Select


            lo_Clear.BaseQuery = ls_SQL
            lo_Clear.Add("Enquiry.enqStatusDate", ComparisionOperator.Between, DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_Clear.GetQuery
            ls_SQL = ls_SQL & " GROUP BY Enquiry.enqStatusDate,Enquiry.EmpID"

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Enquiry)

            If ldt_Enquiry.Rows.Count > 0 Then
                Me.ultraCancelEnquiryChart.DataSource = ldt_Enquiry
                Me.ultraCancelEnquiryChart.DataBind()
                ' The Y axis runs from 0 to one above the largest daily count, so a maximum of 5
                ' gives 0 to 6.
                Me.ultraCancelEnquiryChart.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Custom
                Me.ultraCancelEnquiryChart.Axis.Y.RangeMax = ldt_Enquiry.Compute("Max(Enquiry)", "") + 1
                Me.ultraCancelEnquiryChart.Axis.Y.RangeMin = 0
                Me.ultraCancelEnquiryChart.Axis.X.ScrollScale.Visible = True
                Me.ultraCancelEnquiryChart.Axis.Y.ScrollScale.Visible = True
            Else
                Me.ultraCancelEnquiryChart.DataSource = Nothing
            End If

            'Fetch Status and Reason Data

            ls_SQL = String.Empty
            lo_Clear = New ClsConditionBuilder

            Select Case lg_Edition
                Case 1, 3, 4, 6
                    ' The [%] column comes back as a zero placeholder. It is filled in per grid
                    ' row once the reason totals are known.
                    ls_SQL = "SELECT  iif(isnull(usrChild.usrcName)=true,' ',usrChild.usrcName) AS [Reason],Count(Enquiry.enqID) AS [Enquiry],cdbl(0) AS [%] " & _
                        "FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                        "WHERE Enquiry.enqStatus_syscID = 3 And Enquiry.empID = " & wl_EmpID
                Case 5, 7
                    ls_SQL = "SELECT isnull(usrChild.usrcName,' ') AS [Reason],Count(Enquiry.enqID) AS [Enquiry],0.0 AS [%] " & _
                             "FROM Enquiry RIGHT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID " & _
                             "WHERE Enquiry.enqStatus_syscID = 3 And Enquiry.empID = " & wl_EmpID
            End Select

            lo_Clear.BaseQuery = ls_SQL
            lo_Clear.Add("Enquiry.enqStatusDate", ComparisionOperator.Between, DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_Clear.GetQuery
            ' The nonzero-reason filter is joined to the builder's WHERE clause with AND, so it
            ' must come before GROUP BY.
            ls_SQL = ls_SQL & " AND Enquiry.enqReason_usrcID <> 0 GROUP BY usrChild.usrcName"

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Reason)

            If ldt_Reason.Rows.Count > 0 Then
                Me.ultraPieReasonChart.DataSource = ldt_Reason
                Me.ultraPieReasonChart.DataBind()
                ' The grid and the pie chart are bound to the same reason table.
                Me.grdCancelReason.DataSource = ldt_Reason
                Call wp_AddTableStyles_Reason()

                wl_Sum = 0
                wl_Sum = ldt_Reason.Compute("Sum(Enquiry)", "")
                ' Each row's percent is its count over the total, rounded to 2 places. Counts 3
                ' and 1 give 75 and 25. Cells are read by position, so index 1 is the count and 2
                ' is the percent, following the SELECT column order. A zero total skips the loop.
                If Not wl_Sum = 0 Then
                    For Each gr As DataGridViewRow In grdCancelReason.Rows
                        gr.Cells(2).Value = Math.Round(((gr.Cells(1).Value / wl_Sum) * 100), 2)
                    Next
                End If
            Else
                Me.grdCancelReason.DataSource = Nothing
                Me.ultraPieReasonChart.DataSource = Nothing
            End If

            'Cancel Product Count

            ls_SQL = String.Empty
            lo_Clear = New ClsConditionBuilder

            ' EnquiryProduct is joined to Enquiry and Product, so an enquiry with several products
            ' counts once per product row.
            ls_SQL = "SELECT  Product.prodName AS [Product Name],count(Enquiry.enqID) AS [Count],0.0 AS [%] FROM " & _
                     "(Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) " & _
                     "LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID " & _
                     "WHERE Enquiry.enqStatus_syscID = 3 And Enquiry.empID = " & wl_EmpID


            lo_Clear.BaseQuery = ls_SQL
            lo_Clear.Add("Enquiry.enqStatusDate", ComparisionOperator.Between, DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_Clear.GetQuery
            ls_SQL = ls_SQL & " GROUP BY Product.prodName"

            clsDataStore.Access.FillStatement(ls_SQL, ldt_Product)

            If ldt_Product.Rows.Count > 0 Then
                Me.ultraPieProductChart.DataSource = ldt_Product
                Me.ultraPieProductChart.DataBind()
                Me.grdCancelProduct.DataSource = ldt_Product
                Call wp_AddTableStyles_ProductCount()

                wl_Sum = 0
                ' The same positional percent calculation as for reasons: the product's count over
                ' the summed counts.
                wl_Sum = ldt_Product.Compute("Sum(Count)", "")

                For Each gr As DataGridViewRow In grdCancelProduct.Rows
                    gr.Cells(2).Value = Math.Round(((gr.Cells(1).Value / wl_Sum) * 100), 2)
                Next
            Else
                Me.ultraPieProductChart.DataSource = Nothing
                Me.grdCancelProduct.DataSource = Nothing
            End If


            'Cancel Product Value

            ls_SQL = String.Empty
            lo_Clear = New ClsConditionBuilder

            ' Same shape as the product count query, but [Count] here holds the summed epAmount
            ' per product. The grid code further down therefore reads cell 1 the same way.
            ls_SQL = "SELECT  Product.prodName AS [Product Name],Sum(EnquiryProduct.epAmount) AS [Count],0.0 AS [%] FROM " & _
                     "(Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) " & _
                     "LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID " & _
                     "WHERE Enquiry.enqStatus_syscID = 3 And Enquiry.empID = " & wl_EmpID

            lo_Clear.BaseQuery = ls_SQL
            lo_Clear.Add("Enquiry.enqStatusDate", ComparisionOperator.Between, DataType.DateType, dtpFromDate.Value, dtpToDate.Value, True)
            ls_SQL = lo_Clear.GetQuery
            ls_SQL = ls_SQL & " GROUP BY Product.prodName"

            clsDataStore.Access.FillStatement(ls_SQL, ldt_ProductValue)

            If ldt_ProductValue.Rows.Count > 0 Then
                Me.ultraPieProductValue.DataSource = ldt_ProductValue
                Me.ultraPieProductValue.DataBind()
                Me.grdProductValue.DataSource = ldt_ProductValue
                Call wp_AddTableStyles_ProductValue()

                wl_Sum = 0
                ' Sum over the amount column can come back as DBNull, for instance when every
                ' epAmount is null. The check keeps wl_Sum at 0 in that case, and the percent loop
                ' is then skipped.
                If Not IsDBNull(ldt_ProductValue.Compute("Sum(Count)", "")) Then
                    wl_Sum = ldt_ProductValue.Compute("Sum(Count)", "")
                End If

                If wl_Sum <> 0 Then
                    For Each gr As DataGridViewRow In grdProductValue.Rows
                        gr.Cells(2).Value = Math.Round(((gr.Cells(1).Value / wl_Sum) * 100), 2)
                    Next
                End If
            Else
                Me.ultraPieProductValue.DataSource = Nothing
                Me.grdProductValue.DataSource = Nothing
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

    ''' <summary>
    ''' Looks up the employee's name by wl_EmpID as a single value and shows it in the header label
    ''' with an "Employee : " prefix. Errors are reported in a message box.
    ''' </summary>
    Private Sub wp_FillEmployeeName()

        Dim Name As String
        Dim ls_Sql As String

        Try

            ls_Sql = "SELECT empName FROM Employee WHERE empID =" & wl_EmpID

            Name = clsDataStore.Access.GetSingleValue(ls_Sql)

            Me.lblEmpName.Text = "Employee : " & Name

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Writes to the same lblEmpName label as the employee lookup, using a "Team : " prefix and the
    ''' name found by wl_TeamID.
    ''' </summary>
    Private Sub wp_FillTeamName()

        Dim Name As String
        Dim ls_Sql As String

        Try
            ls_Sql = "SELECT tName FROM Team WHERE tID =" & wl_TeamID

            Name = clsDataStore.Access.GetSingleValue(ls_Sql)

            Me.lblEmpName.Text = "Team : " & Name

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
End Class
