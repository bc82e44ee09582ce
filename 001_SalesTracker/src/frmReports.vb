' Partial class half of the reports form that releases its component container on disposal,
' declares the zoom and Excel-export toolbar items with their save dialog, and holds form-wide
' state for export, attachments, the calling form, time-column formatting and employee or team
' titles.
Imports System.Data.OleDb
Imports System.Collections.Generic

Imports Infragistics.Win.Misc
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Shared
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Resources.Appearance
Imports Infragistics.UltraChart.Shared.Events
Imports System.Windows.Forms
Imports Microsoft.Office.Interop

Imports System.Drawing.Printing
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit dispose; a finalizer call skips managed
        ' cleanup.
        If disposing Then
            ' The container can be Nothing when the form holds no container-tracked components.
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        ' The base class is always called, whatever the disposing flag, so the form's own
        ' resources are released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tsbZoom As System.Windows.Forms.ToolStripButton
    Friend WithEvents sfdExcelFile As System.Windows.Forms.SaveFileDialog
    Friend WithEvents tsbExportToExcel As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSaveAs As System.Windows.Forms.ToolStripMenuItem

#Region "Usage"

#End Region
    ''' <summary>
    ''' Fields declared with Dim are private to this class and shared by all its methods.
    ''' </summary>
    Dim bw_Export As Boolean
    Dim wb_EnableAttachment As Boolean
    Dim wb_EnableAttachment_S As Boolean
    Dim ws_AttachmentPath As String

    Dim ls_callingfrm As String
    Dim ws_FormatTimecolumns As String

    ''' <summary>
    ''' Employee and team identifiers are held as Long alongside their display names.
    ''' </summary>
    Dim wl_Title_empID As Long
    Dim ws_Title_empName As String
    Dim wb_Title_Employee_ShowNoTeam As Boolean
    Dim wl_Title_TeamID As Long
    Dim ws_Title_TeamName As String
    Dim wo_cpAttachment As clsControlPanel.Attachment
    Dim wo_cpAttachmentS As clsControlPanel.AttachmentS
End Class
