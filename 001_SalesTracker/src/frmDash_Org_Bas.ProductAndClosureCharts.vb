Partial Public Class frmDash_Org_Bas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Product quantities of this month's leads, per product (as frmDash_Org_Std).
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadProducts()
        ' Errors from the query or the binding are shown in a message box and swallowed, so the
        ' chart keeps whatever it showed before.
        Try
            Dim datStart, datEnd As Date
            ' datStart and datEnd are filled here with the current month and then used as the
            ' enqDate range below.
            clsApp.DatePeriod.Current.Month(datStart, datEnd)
            Dim cons As New ClsConditionBuilder
            ' The constant [%] column gives every row a third column holding 0.01; the query
            ' itself works out no share.
            cons.BaseQuery = " SELECT prod.prodName AS [Product],SUM(ep.epQuantity) AS [SUM], 0.01 AS [%]" & _
                  " FROM (EnquiryProduct as ep  LEFT JOIN Product as prod ON ep.prodID = prod.prodID) " & _
                  " LEFT JOIN Enquiry as enq ON enq.enqID=ep.enqID "
            cons.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, datStart, datEnd, True)
            Dim dt As DataTable = clsDataStore.Access.FillStatement(cons.GetQuery & " GROUP BY prod.prodName order by prod.prodName")
            ' Only the first row is checked, because the ascending order on prod.prodName puts a
            ' null name first. That null comes from enquiry lines whose prodID has no Product row.
            If dt.Rows.Count > 0 AndAlso dt.Rows(0).IsNull("Product") Then dt.Rows(0)("Product") = " - NONE - "
            ucPieChartLead.DataSource = dt
        Catch Exp As Exception
            MsgBox(Exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Leads closed this month, per closure status (as frmDash_Org_Std).
    ''' </summary>
    Private Sub wp_Fill_Piechart_Closure()
        Try
            Dim ld_From, ld_To As Date
            clsApp.DatePeriod.Current.Month(ld_From, ld_To)
            Dim lo_Condition As New ClsConditionBuilder
            ' This base query already has a WHERE clause, and the date condition goes to the same
            ' builder as the products query, which has none.
            lo_Condition.BaseQuery = "SELECT sysChild.syscName AS [Status],Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                       "FROM Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID WHERE sysChild.syscID > 0 "
            lo_Condition.Add("Enquiry.enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ld_From, ld_To, True)
            Dim dt As DataTable = clsDataStore.Access.FillStatement(lo_Condition.GetQuery() & " GROUP BY sysChild.syscName")
            ' A null status name gets a visible label for its slice. An empty result still binds
            ' an empty table.
            If dt.Rows.Count > 0 AndAlso dt.Rows(0).IsNull("Status") Then dt.Rows(0)("Status") = " - NONE - "
            ucPcClosure.DataSource = dt
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A chart takes the focus when the mouse moves over it, so its tooltips show.
    ''' </summary>
    Private Sub uc_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles ucPieChartLead.MouseMove, ucPcClosure.MouseMove
        ' The handler is wired only to the two charts, so sender can always be cast to Control.
        CType(sender, Control).Focus()
    End Sub
End Class
