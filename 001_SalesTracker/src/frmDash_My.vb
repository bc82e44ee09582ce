' Designer-managed part of a form implementing ITransaction, which disposes its component
' container and declares two labels, a context menu with menu items, an export flag and three
' chart title strings.
Option Explicit On

Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid
Imports System.Math
Imports Infragistics.Win.Misc

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally makes the base form's Dispose run even if disposing the container throws.
        Try
            ' The container is released only on an explicit Dispose call, where disposing is True,
            ' and only if it was ever created.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets these controls' events be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents lblPchartClosure As System.Windows.Forms.Label
    Friend WithEvents lblQuotAmount As System.Windows.Forms.Label
    Friend WithEvents cmsClosure As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiClosure As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiWon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLost As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCancel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiClosureZoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiProducts As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' This is False until code in the class sets it.
    ''' </summary>
    Dim wb_CanExportToExcel As Boolean

    ''' <summary>
    ''' These titles hold Nothing until assigned.
    ''' </summary>
    Dim ws_PieChartTitle_Lead As String
    Dim ws_PieChartTitle_FollowUp As String
    Dim ws_PieChartTitle_Closure As String

End Class
