' Declares the designer-generated half of the frmQuotation window, which implements ITransaction.
' It holds two parallel sets of quick date-range menu items and a collapsible panel with a from/to
' date filter. It also keeps the per-form state: Long ids and counters, three DataTables, four
' Boolean flags, name and address strings, and two clsControlPanel.Quotation objects. Dispose
' releases the designer component container and then always hands off to the base form.
Imports Infragistics.Win
Imports System.Drawing.Drawing2D
Imports System.Drawing
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.Printing
Imports Microsoft.Office.Interop
Imports IDM = Infragistics.Documents.Report
Imports System.Data.SqlClient
Imports System.Math
Imports SalesTracker.clsControlPanel
Imports SalesTracker.Common
Imports SalesTracker.IDGenerator
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' The tsmiQ-prefixed items repeat the week, month, year, financial-year and all choices of the
    ''' tsmi-prefixed set below, so a change to one range choice may need matching edits in both
    ''' sets.
    ''' </summary>
    Friend WithEvents tsmiQNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQAll As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Context menu that can group the tsmi items; the items are attached to their parents in
    ''' InitializeComponent, not here.
    ''' </summary>
    Friend WithEvents Cmsquickdates As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFinanNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Drop-down toolbar button; because it is declared WithEvents, its menu clicks can be handled
    ''' with Handles clauses in the other half of the class.
    ''' </summary>
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' Collapsible group box for a custom date range: two DateTimePickers, a name text box, and
    ''' filter, search and close buttons.
    ''' </summary>
    Friend WithEvents uegbDateFilter As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnCloseFilter As System.Windows.Forms.Button
    Friend WithEvents txtDateFilterName As System.Windows.Forms.TextBox
    Friend WithEvents lblDateFilterName As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents btnDateFilterSearch As System.Windows.Forms.Button
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblQuotationList As System.Windows.Forms.Label

#Region "Declarations..."
    ''' <summary>
    ''' Keep these Long ids at 64-bit width, because values read from the database can overflow an
    ''' Integer.
    ''' </summary>
    Private wl_qhID As Long
    Private wl_QuotationNumber As Long
    Private wodt_Qproducts As DataTable
    Private wodt_Qtax As DataTable
    Private dt_QuotationTerms As DataTable

    ''' <summary>
    ''' Dim at class level makes these four flags Private, the same as the fields around them; each
    ''' starts False until it is assigned.
    ''' </summary>
    Dim bw_Add, bw_Modify, bw_Delete, bw_Print As Boolean
    ''' <summary>
    ''' Stored screen position; a Point defaults to (0,0) when it has not been set.
    ''' </summary>
    Private ll_mloc As System.Drawing.Point
    Private wl_LeadID As Long
    Private wl_cusID As Long
    Private ll_CalledMenu As Long
    Private ws_rtName As String
    Private ws_rtAddress As String
    Private ws_rtContact As String
    Private ws_rtTaxNo As String

    Private wl_teamID As Long
    Private wodt_ReportTitle_Team As DataTable

    Private wl_Title_empID As Long
    Private ws_Title_empName As String
    Private wb_Title_Employee_ShowNoTeam As Boolean
    Private wl_ShowCustomer As Long
    Private wl_Title_TeamID As Long
    Private ws_Title_TeamName As String
    ''' <summary>
    ''' Two separate clsControlPanel.Quotation instances, so the header setting and the thank-you
    ''' setting can hold different values.
    ''' </summary>
    Private wo_cpQuotationHeaderNote As clsControlPanel.Quotation
    Private wo_cpQuotationThankyouNote As clsControlPanel.Quotation
#End Region

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' When disposing is False, the call comes from finalization, so the managed components
            ' are left alone. components is Nothing when the designer created no container.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
