' Pops up a context menu under the closure pie chart's label and handles two of its items: one
' refills the chart with lead products, the other opens the chart's current data in a modal zoom
' dialog. Both item handlers show a wait cursor during the work and catch any error into a message
' box.
Imports System.Data.SqlClient
Imports Infragistics.Win
Imports Infragistics.Shared
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinSchedule
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Excel = Microsoft.Office.Interop.Excel


Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

#Region "Events"

    Private Sub lblPchartClosure_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblPchartClosure.Click
        Try
            ' The menu opens 10 pixels right of and 15 pixels below the label's top-left corner.
            cmsClosure.Show(lblPchartClosure, 10, 15)
        Catch myEx As Exception
            MsgBox(myEx.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmiProducts_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiProducts.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            wp_Fill_Piechart_LeadProducts()
        Catch myEx As Exception
            MsgBox(myEx.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        ' This runs after the Try block, so the arrow cursor comes back even when the fill fails.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiClosureZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiClosureZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dt As New DataTable
            Dim frm As New frmMISZoom
            frm.pTitle = ws_PieChartTitle_Closure
            frm.pCanExportToPng = wb_CanExportToExcel
            ' The zoom shows whatever data the chart holds right now, so after the products item
            ' it shows lead products.
            dt = ucPcClosure.DataSource
            frm.pDataTable = dt
            frm.ShowDialog()
            ' ShowDialog blocks until the dialog closes, and a form shown modally is not disposed
            ' when it closes, so it is disposed here.
            frm.Dispose()
        Catch myEx As Exception
            MsgBox(myEx.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region


End Class
