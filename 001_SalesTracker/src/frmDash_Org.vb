' Partial designer half of a dashboard form, declaring Infragistics group boxes, a tab page,
' labels and two context menus with their menu items. The Dispose override releases the designer's
' component container before letting the base form dispose itself. The region at the end holds
' form-level state: an Excel-export flag and three pie chart title strings.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_Org
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes sure the base form's Dispose still runs if disposing the container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose call, not during finalization,
            ' and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    ''' <summary>
    ''' Container for non-control components added in the designer; it stays Nothing when none
    ''' exist.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ugbSub5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblRevenueChart As System.Windows.Forms.Label
    Friend WithEvents cmsRevenue As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiMontlhy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDaily As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraGroupBox2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label
    Friend WithEvents lblPchartClosure As System.Windows.Forms.Label
    Friend WithEvents lblQuotAmount As System.Windows.Forms.Label
    Friend WithEvents tsmiProducts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsClosure As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiClosure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiWon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiClosureZoom As System.Windows.Forms.ToolStripMenuItem

#Region " Variable - Dashboard Form "
    ''' <summary>
    ''' Declared with Dim at class level, so it is private and starts as False, meaning Excel export
    ''' is off until it is assigned.
    ''' </summary>
    Dim wb_CanExportToExcel As Boolean

    ''' <summary>
    ''' These title strings start as Nothing until they are assigned.
    ''' </summary>
    Private ws_PieChartTitle_Lead As String
    Private ws_PieChartTitle_FollowUp As String
    Private ws_PieChartTitle_Closure As String
#End Region
End Class
