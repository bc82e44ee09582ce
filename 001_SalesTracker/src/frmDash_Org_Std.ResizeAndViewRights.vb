' Handles the organization dashboard form's resize and closing events, and checks whether the
' current user may export to Excel. Resizing reapplies the form title under a wait cursor. Closing
' clears the shared form reference. The rights check stores its result in wb_CanExportToExcel.
' Each handler shows exceptions in a message box instead of passing them on.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports VB = Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Infragistics.Win

Partial Public Class frmDash_Org_Std
    Inherits System.Windows.Forms.Form

    Private WithEvents ucPieChartFollowUp As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents chtRevenue As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPieChartLead As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPcClosure As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' Runs on each client-size change, so the title is reapplied on every resize.
    ''' </summary>
    Private Sub frmDash_Org_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try

            'set form title
            gp_SetFormTitle(Me, "Organization Dashboard")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Sits after the Try block, so the arrow cursor comes back even when setting the title
        ' throws.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clears the shared reference so it no longer points at a closed instance.
    ''' </summary>
    Private Sub frmDash_Org_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Try
            'reset public variable
            ObjectForm.go_frmDash_Org_Std = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_CheckViewRights()
        Try
            Dim lb_CheckRights As Boolean

            'check if user has rights to export to excel
            lb_CheckRights = False
            ' The flag is preset to False, so if this call leaves it unchanged, export stays
            ' denied.
            wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_REPORTDASHBOARD, lb_CheckRights)
            ' If the rights check throws, this assignment is skipped and the earlier value is
            ' kept.
            wb_CanExportToExcel = lb_CheckRights

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
