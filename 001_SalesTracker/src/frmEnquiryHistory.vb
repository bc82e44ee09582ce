' Declares the controls and private state of a Windows Forms enquiry history form, as one Partial
' part of a class marked as designer generated. The controls fall into groups: labels and text
' boxes for enquiry details, a search area, a lead contacts grid on an Infragistics tab page, a
' print drop-down, and an expandable date filter with from and to pickers and two quick-date
' context menus. Each control is declared WithEvents, so any part of the class can handle its
' events through Handles clauses. The fields after the controls hold ids, Boolean flags, report
' title values and attachment helpers shared across the class.
Imports SalesTracker.clsControlPanel
Imports DalriLia.Reporting.clsReport
Imports SalesTracker.Data_Access
Imports SalesTracker.clsControlPanel.clsEnquiryHIstory
Imports Crystal_Reports

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend scope lets code elsewhere in the same assembly reach these controls directly, not
    ''' only this form.
    ''' </summary>
    Friend WithEvents lblEnqStage As System.Windows.Forms.Label
    Friend WithEvents picCustomer As System.Windows.Forms.PictureBox
    Friend WithEvents lblFollowupDetails As System.Windows.Forms.Label
    Friend WithEvents txtEnqRegion As System.Windows.Forms.TextBox
    Friend WithEvents lblEnqRegion As System.Windows.Forms.Label
    ''' <summary>
    ''' Search input is split across a free text box and three combo boxes, each a separate control
    ''' that can be shown or read independently.
    ''' </summary>
    Friend WithEvents txtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cboSearchValue As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchText As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchCombo As System.Windows.Forms.Label
    Friend WithEvents lblSearchText As System.Windows.Forms.Label
    Friend WithEvents tspIcon As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtTentClosureDate As System.Windows.Forms.TextBox
    Friend WithEvents lblTentClosureDate As System.Windows.Forms.Label
    Friend WithEvents txtEnqType As System.Windows.Forms.TextBox
    Friend WithEvents lblEnqType As System.Windows.Forms.Label
    Friend WithEvents lblLeadHistoryGridLabel As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents txtAssignedTo As System.Windows.Forms.TextBox
    Friend WithEvents lblAssignedTo As System.Windows.Forms.Label
    Friend WithEvents txtTeam As System.Windows.Forms.TextBox
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    ''' <summary>
    ''' This tab page is an Infragistics control while the grid and labels declared with it are
    ''' standard Windows Forms types, so the page hosts both libraries' controls.
    ''' </summary>
    Friend WithEvents UltraTabPageControl8 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdLeadContacts As System.Windows.Forms.DataGridView
    Friend WithEvents lblLeadContacts As System.Windows.Forms.Label
    Friend WithEvents lblClosureStatus As System.Windows.Forms.Label
    Friend WithEvents pbClosure As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The print drop-down items come in pairs, with each of the two choices declared with a
    ''' plain-paper and a letter-head variant.
    ''' </summary>
    Friend WithEvents tsddbPrint As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiWon As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiWonPlainPaper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiWonLetterHead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHistory As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHistoryPlainPaper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHistoryLetterHead As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblLeadTotal As System.Windows.Forms.Label
    ''' <summary>
    ''' The filter button and the expandable group box are separate controls; the group box's panel
    ''' holds the date filter inputs declared below it.
    ''' </summary>
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents uegbDateFilter As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnCloseFilter As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents cboDateFilter As System.Windows.Forms.ComboBox
    Friend WithEvents txtDateFilterName As System.Windows.Forms.TextBox
    Friend WithEvents lblDateFilterName As System.Windows.Forms.Label
    ''' <summary>
    ''' The from and to pickers are independent controls and nothing in these declarations keeps the
    ''' from date at or before the to date.
    ''' </summary>
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents btnDateFilterSearch As System.Windows.Forms.Button
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    ''' <summary>
    ''' This menu and Cmsquickdates declare the same set of previous, current, next, financial-year
    ''' and all periods with different item names.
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
    ''' Unlike cmsQuickDateQ, this menu also declares a custom item, tsmiCustom, at its end.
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
    ''' Dim at class level declares Private fields; each Long here starts at 0 until assigned.
    ''' </summary>
    Dim wl_enqID As Long
    Dim wl_EmpId As Long
    Dim wl_TeamID As Long

    ''' <summary>
    ''' These Boolean flags start False when the form is created, and stay so until assigned.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' Also starts False, like the flags above it.
    ''' </summary>
    Private wb_FTP_Unable As Boolean
    Private wl_QhID As Long
    ''' <summary>
    ''' String fields in this class start as Nothing rather than an empty string, so any read before
    ''' assignment has to allow for Nothing.
    ''' </summary>
    Private ls_callingfrm As String

    'Attachment download
    Private wb_EnableAttachment As Boolean
    'Attachment download
    Private wb_EnableAttachment_S As Boolean

    ''' <summary>
    ''' These four strings are separate fields, so each report title part can be set or left as
    ''' Nothing on its own.
    ''' </summary>
    Private ws_rtName As String    'Report title
    Private ws_rtAddress As String   'Report title
    Private ws_rtContact As String   'Report title
    Private ws_rtTaxNo As String    'Report title

    ''' <summary>
    ''' Int64 is the same type as the Long used by the id fields above, so values pass between them
    ''' without conversion.
    ''' </summary>
    Private wl_Title_empID As Int64 'Report title
    Private ws_Title_empName As String 'Report title
    Private wb_Title_Employee_ShowNoTeam As Boolean 'Report title
    Private wl_Title_TeamID As Int64 'Report title
    Private ws_Title_TeamName As String 'Report title
    ''' <summary>
    ''' Holds a whole table of teams next to the single team id and name above; the reference is
    ''' Nothing until a table is assigned.
    ''' </summary>
    Private wodt_ReportTitle_Team As DataTable 'Report title
    ''' <summary>
    ''' Both attachment helpers are nested types of clsControlPanel and start as Nothing until
    ''' instances are assigned.
    ''' </summary>
    Private wo_cpAttachment As clsControlPanel.Attachment
    'Attachment download
    Private wo_cpAttachmentS As clsControlPanel.AttachmentS

End Class
