' Declares part of a Windows Forms form class: the disposal of its component container, WithEvents
' fields for labels, two context menus with their menu items, a tab page and a group box, and
' private fields for an export flag, three pie chart titles and a team ID and name. Nothing here
' assigns those fields, so they hold their defaults until set.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Outlook
Imports Infragistics.Win
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Shared
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine

<Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_Team
    Inherits System.Windows.Forms.Form

#Region "Windows Designer Generated Code "

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes sure the base form is disposed even if disposing the components
        ' throws.
        Try
            ' Components are disposed only on an explicit Dispose call (disposing is True) and
            ' only when the container exists; a finalizer call skips this managed cleanup.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents lblRevenueChart As System.Windows.Forms.Label
    ''' <summary>
    ''' WithEvents lets handlers in the class bind to this menu and its items through Handles
    ''' clauses.
    ''' </summary>
    Friend WithEvents cmsRevenue As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiMontlhy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDaily As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiProducts As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblQuotAmount As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label
    Friend WithEvents lblPchartClosure As System.Windows.Forms.Label
    Friend WithEvents cmsClosure As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiClosure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiWon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiClosureZoom As System.Windows.Forms.ToolStripMenuItem

#End Region


    ''' <summary>
    ''' Class-level Dim fields are Private and start as False, Nothing or 0 until assigned.
    ''' </summary>
    Dim wb_CanExportToExcel As Boolean
    Dim ws_PieChartTitle_Lead As String
    Dim ws_PieChartTitle_FollowUp As String
    Dim ws_PieChartTitle_Closure As String
    ''' <summary>
    ''' Long is 64-bit, so the team ID may exceed the Integer range.
    ''' </summary>
    Dim wl_Title_TeamID As Long
    Dim ws_Title_TeamName As String
End Class
