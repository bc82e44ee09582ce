' Wires the dashboard's chart controls to their data and menus. Each pie-chart menu item runs one
' fill routine under a wait cursor, and any error is shown in a message box. The zoom items open a
' modal frmMISZoom on the table that the lead or follow-up chart is currently bound to. The
' InvalidDataReceived handlers replace an empty chart's message with a styled "No Data." label.
' Tab changes set a title label. The one fill routine shown here sums product quantities for the
' current month and binds them to ucPieChartLead, which is the same DataSource the lead zoom later
' reads.
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.Win.UltraWinChart

Partial Public Class frmDash_Org_Pro
    Inherits System.Windows.Forms.Form

#Region "Charts"

    ''' <summary>
    ''' When a chart cannot plot its data it raises InvalidDataReceived, and the text and LabelStyle
    ''' set on the event args are drawn in the chart's place. Here that becomes a centered, dark
    ''' gray, bold 12-point "No Data." label.
    ''' </summary>
    Private Sub ucPieChartClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs)
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best fit keeps the explicit 12-point size instead of letting the chart
            ' scale the text to its area.
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiLeadType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadType.Click
        ' The cursor is reset after the Try block rather than inside it, so it returns to the
        ' arrow whether the fill succeeds or throws. While the error box is open, the wait cursor
        ' is still showing. The other menu handlers below follow the same pattern.
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_LeadType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiRegion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiRegion.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Region()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiSource_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSource.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Soruce()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPriority.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Priority()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiStage.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Stage()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the lead chart's current data in a larger modal window, carrying over the lead chart
    ''' title and the export flag.
    ''' </summary>
    Private Sub tsmiLeadZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLeadZoom.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim lTable As New DataTable

            Dim lForm As New frmMISZoom
            lForm.pTitle = ws_PieChartTitle_Lead
            lForm.pCanExportToPng = wb_CanExportToExcel

            ' CType passes a Nothing DataSource through as Nothing, but throws
            ' InvalidCastException for any other source type, which the Catch then reports. The
            ' empty table created above is simply replaced here.
            lTable = CType(ucPieChartLead.DataSource, DataTable)
            lForm.pDataTable = lTable
            ' ShowDialog blocks until the zoom window closes, so Dispose runs only after the user
            ' has finished with it.
            lForm.ShowDialog()
            lForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same as the lead zoom, but reads ucPieChartFollowUp and its title. The table is handed over
    ''' as the chart holds it, not rebuilt from the database.
    ''' </summary>
    Private Sub tsmiFupZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFupZoom.Click
        Cursor = Cursors.WaitCursor
        Try
            Dim lTable As New DataTable

            Dim lForm As New frmMISZoom
            lForm.pTitle = ws_PieChartTitle_FollowUp
            lForm.pCanExportToPng = wb_CanExportToExcel

            lTable = CType(ucPieChartFollowUp.DataSource, DataTable)
            lForm.pDataTable = lTable
            lForm.ShowDialog()
            lForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiFollowUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiFollowUp.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_FUPType()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiClosure_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosure.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Closure()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWon_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiWon.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Won()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLost_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLost.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Lost()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCancel.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Piechart_Cancel()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub utcTeamDashboard_SelectedTabChanged(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcTeamDashboard.SelectedTabChanged
        Try
            ' There is no Case Else, so any other tab key leaves lblTitleTab showing its previous
            ' text.
            Select Case e.Tab.Key
                Case "tbConversions"

                    lblTitleTab.Text = "Conversions"

                Case "tbFollowUps"

                    lblTitleTab.Text = "Follow Ups"

                Case "tbTopPerformer"

                    lblTitleTab.Text = "Top Performer"

                Case "tbRevenue"

                    lblTitleTab.Text = "Revenue"

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same "No Data." styling as the pie-chart handlers. Keep all three identical if the
    ''' look changes.
    ''' </summary>
    Private Sub chtRevenue_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtRevenue.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub ucPcClosure_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPcClosure.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rebinds ucPieChartLead to total enquiry-product quantities per product name for the current
    ''' month. It runs its own wait cursor and error box, like the menu handlers.
    ''' </summary>
    Private Sub wp_Fill_Piechart_LeadProducts()
        Me.Cursor = Cursors.WaitCursor
        Dim lDtFrom As New DateTime
        Dim lDtTo As New DateTime
        Dim lConditionBuilder As New ClsConditionBuilder

        Try
            ' The from/to bounds used in the enqDate filter below come from this call. Both start
            ' as DateTime's default value before it runs.
            clsApp.DatePeriod.Current.Month(lDtFrom, lDtTo)

            Dim iDataTable As DataTable
            ' The LEFT JOINs keep enquiry products whose prodID has no Product row. Their prodName
            ' is null, so GROUP BY gathers them into a single null-named group. Every row gets the
            ' same constant in the % column, and nothing in this method computes it.
            Dim lCmdString As String = " SELECT prod.prodName AS [Product]," & _
                         "SUM(ep.epQuantity) AS [SUM], " & _
                         "0.01 AS [%] " & _
                         "FROM (EnquiryProduct as ep  LEFT JOIN Product as prod ON ep.prodID = prod.prodID) " & _
                         " LEFT JOIN Enquiry as enq ON enq.enqID=ep.enqID "
            ' The condition builder takes the base SELECT first. GetQuery then returns it with the
            ' added filter, so the filter must be added before GetQuery is called.
            lConditionBuilder.BaseQuery = lCmdString
            lConditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, lDtFrom, lDtTo, True)
            lCmdString = lConditionBuilder.GetQuery
            ' GROUP BY is appended after GetQuery because the filter text has to come before it in
            ' the SQL. Appending GROUP BY to the base query instead would leave the condition
            ' after the grouping.
            lCmdString += " GROUP BY prod.prodName order by prod.prodName"

            iDataTable = clsDataStore.Access.FillStatement(lCmdString)
            ' An empty result skips the relabel step and is still bound to the chart as a table
            ' with no rows.
            If iDataTable.Rows.Count > 0 Then
                ' Only the first row is checked; the ORDER BY puts the null product name
                ' first.
                If iDataTable.Rows(0).IsNull("Product") Then
                    iDataTable.Rows(0).Item("Product") = " - NONE - "
                End If
            End If

            ucPieChartLead.DataSource = iDataTable
            ' Clearing these locals does not release the table; the chart keeps its own reference
            ' through DataSource.
            iDataTable = Nothing
            lConditionBuilder = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

End Class
