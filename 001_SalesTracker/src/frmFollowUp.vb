' Declares part of a designer-generated Windows Forms class that implements ITransaction. The
' shown part holds a quick-date context menu and the private state fields that the rest of the
' class shares: an ID, data tables, permission flags, attachment settings, company details and the
' title's employee and team. Other partial declarations of the same class can use all of these
' members directly.
Imports Microsoft.Office.Interop
Imports System.IO
Imports System.ComponentModel
Imports System.Drawing
Imports System.Data
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Misc
Imports SalesTracker.clsCustomer
Imports SalesTracker.clsEmployee
Imports SalesTracker.ClsLeadStage
Imports Microsoft.Office.Interop.Outlook

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer

    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The menu items below form four period groups (previous, current and next week, month or
    ''' year, with today under current), a financial-year group and an "all" entry; WithEvents lets
    ''' any part of the class handle their clicks with Handles clauses.
    ''' </summary>
    Friend WithEvents cmsQuickDateQ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiQPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQAll As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' At class level Dim declares a Private field, so this and every field below is visible only
    ''' within frmFollowUp, across all its partial parts.
    ''' </summary>
    Dim wl_enqID As Long

    ''' <summary>
    ''' These DataTable fields start as Nothing, so code that reads them must first assign them.
    ''' </summary>
    Dim dt_FollowUpDetail As DataTable
    Dim dt_FollowUpAttachment As DataTable
    Dim dt_FollowupLink As DataTable
    Dim dt_FollowupFTP As DataTable
    Dim dt_ProductDetail As DataTable
    Dim odt_Quotation As DataTable

    ''' <summary>
    ''' These three flags default to False until something sets them.
    ''' </summary>
    Dim bw_Add As Boolean
    Dim bw_Modify As Boolean
    Dim bw_Delete As Boolean

    Dim ls_FileFrom As String
    Dim wl_TypeId As Long
    ''' <summary>
    ''' Declared as String, not Date, so it starts as Nothing and any date it holds has to be
    ''' formatted into and parsed out of text.
    ''' </summary>
    Dim wd_ClosureDt As String
    Dim ll_RemindEnqID As Long
    Dim bl_ResetTimer As Boolean

    Dim wb_IsFTP As Boolean
    Dim ls_callingfrm As String
    ''For Create ProFOrma INvoice
    Dim wl_QhID As Long
    ''For Move Attachments
    Dim ll_mloc As Point
    ''Attachments will work from Shared path if True else from C:drive
    Dim wb_EnableAttachment As Boolean
    Dim ws_AttachmentPath As String
    Dim wb_EnableAttachment_S As Boolean
    ''The Control Panel's attachment settings, read in wp_CP_Settings and passed to the attachment dialog
    Dim wo_cpAttachment As clsControlPanel.Attachment
    ''' <summary>
    ''' Holds a clsControlPanel.AttachmentS value, a separate type from the Attachment field above.
    ''' </summary>
    Dim wo_cpAttachmentS As clsControlPanel.AttachmentS
    'Code to get the registered name of the company
    Dim ws_rtName As String
    Dim ws_rtAddress As String
    Dim ws_rtContact As String
    Dim ws_rtTaxNo As String
    ''For User-Assigned Team
    Dim wl_Title_empID As Long
    Dim ws_Title_empName As String
    Dim wl_Title_TeamID As Long
    Dim ws_Title_TeamName As String
    ''' <summary>
    ''' Defaults to False until assigned.
    ''' </summary>
    Dim wb_Title_Employee_ShowNoTeam As Boolean

End Class
