' Builds two dashboard views for the employee in gl_EmpID over the current month given by
' clsApp.DatePeriod. One is a grid of cancelled leads, opened in a maximized frmZoomDetails window
' inside the main MDI window. The other is a pie chart of product quantities on leads. Both write
' a base SQL string, give it to ClsConditionBuilder to add the employee and date conditions, and
' read the finished statement back through GetQuery. The Products menu item reloads the pie chart.
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Sub wp_Dash_Lead_Cancel()
        Try
            Dim l_Datefrom As Date
            Dim l_Dateto As Date
            Dim lo_CB As New ClsConditionBuilder


            ' The label holds the dashboard's cancelled-lead count, which VB compares numerically
            ' here; when it reads zero, the user gets a message and no detail window opens.
            If lblCancelLeads.Text = 0 Then
                MsgBox("No Cancel Leads.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If


            ' Fills l_Datefrom and l_Dateto, passed by reference, with the month range that the
            ' Between condition below uses.
            clsApp.DatePeriod.Current.Month(l_Datefrom, l_Dateto)

            ' usrChild is joined four times under separate aliases because reason, region,
            ' customer type and source all look up the same table. The LEFT JOINs keep leads with
            ' missing lookups, which show blanks. The nested parentheses are the grouping
            ' Access-style SQL needs for several joins.
            Dim ls_query As String = _
                " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                " Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],  " & _
                " CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " & _
                " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Cancel Date],enqRefferredby AS [Referred By], " & _
                " Enquiry.enqStatusRemarks AS [Cancel Notes], enqAmount AS [Amount], Region.usrcName AS Region, " & _
                " Employee.empName AS [Assigned To],T1.tName AS [Team] " & _
                " FROM (((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " & _
                " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                " WHERE Enquiry.enqStatus_syscID = 3 "
            lo_CB.BaseQuery = ls_query

            ' Both conditions are appended after the fixed status filter. Dates are matched on
            ' enqStatusDate, the cancel date, so a lead raised in an earlier month but cancelled
            ' this month still appears.
            lo_CB.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            lo_CB.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, l_Datefrom, l_Dateto, True)

            ls_query = lo_CB.GetQuery
            ' The shared go_frmZoomDetails reference is replaced on each call, and the window runs
            ' the query itself from pQuery.
            go_frmZoomDetails = New frmZoomDetails
            With go_frmZoomDetails
                .pTitle = "Cancel Leads"
                .pQuery = ls_query
                .pCanExportToExcel = wb_CanExportToExcel
                .Focus()
                .MdiParent = ow_Main
                .WindowState = FormWindowState.Maximized
                .Show()
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Fill_Piechart_LeadProducts()
        Me.Cursor = Cursors.WaitCursor
        Dim l_Datefrom As Date
        Dim l_Dateto As Date
        Dim lo_CB As New ClsConditionBuilder
        Try
            Me.lblPchartLead.Text = "Products ..."
            ws_PieChartTitle_Lead = "Products"

            clsApp.DatePeriod.Current.Month(l_Datefrom, l_Dateto)

            ' The [%] column is the constant 0.01 on every row; this query computes no share.
            Dim ls_Query As String = _
              " SELECT prod.prodName AS [Product],SUM(ep.epQuantity) AS [SUM], 0.01 AS [%] " & _
              " FROM (EnquiryProduct as ep  LEFT JOIN Product as prod ON ep.prodID = prod.prodID) " & _
              " LEFT JOIN Enquiry as enq ON enq.enqID=ep.enqID "
            lo_CB.BaseQuery = ls_Query
            ' These filter on Enquiry columns through the LEFT JOIN, so product rows without a
            ' matching enquiry drop out.
            lo_CB.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, l_Datefrom, l_Dateto, True)
            lo_CB.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            ls_Query = lo_CB.GetQuery
            ' GROUP BY is appended only after GetQuery, so that the builder's conditions land in
            ' the WHERE clause before the grouping.
            ls_Query += " GROUP BY prod.prodName order by prod.prodName"

            Dim lo_Dt As DataTable = clsDataStore.Access.FillStatement(ls_Query)
            If lo_Dt.Rows.Count > 0 Then
                ' Products with no matching Product row fall into a null-named group; only row 0
                ' is checked, on the premise that this group sorts first.
                If lo_Dt.Rows(0).IsNull("Product") Then
                    lo_Dt.Rows(0)("Product") = " - NONE - "
                End If
            End If

            ' Binding the table redraws the chart; clearing the local references afterwards leaves
            ' the chart's own reference intact.
            ucPieChartLead.DataSource = lo_Dt
            lo_Dt = Nothing
            lo_CB = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The wait cursor is also set inside the fill routine; this outer pair keeps it showing for
    ''' the whole click.
    ''' </summary>
    Private Sub tsmiProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProducts.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_LeadProducts()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
