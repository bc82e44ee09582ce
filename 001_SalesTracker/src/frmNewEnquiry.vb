' Declares the controls for a collapsible date filter panel and for product bulk-add and
' delete-all menu items, along with the fields that hold this designer-generated form's state as
' it implements ITransaction. Every member is either a WithEvents control reference or a plain
' field, and none is initialised here. Object fields therefore start as Nothing and numeric fields
' as zero.
Imports Infragistics.Win.UltraWinGrid
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Excel = Microsoft.Office.Interop.Excel


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' These are the date filter group box, its panel, its buttons and its from/to date pickers;
    ''' being WithEvents, their events can be bound with Handles clauses.
    ''' </summary>
    Friend WithEvents uegbDateFilter As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel3 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnCloseFilter As System.Windows.Forms.Button
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents cboDateFilter As System.Windows.Forms.ComboBox
    Friend WithEvents txtDateFilterName As System.Windows.Forms.TextBox
    Friend WithEvents lblDateFilterName As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnFilter As System.Windows.Forms.Button
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents btnDateFilterSearch As System.Windows.Forms.Button
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    ''' <summary>
    ''' These are the menu items for bulk adding products from Excel, pasting, copying a header and
    ''' deleting all, plus two combo boxes used for product and brand upload.
    ''' </summary>
    Friend WithEvents tsmProductMore As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmProdcutBulkAddExcel As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboSysProductUpload As System.Windows.Forms.ComboBox
    Friend WithEvents cboSysBrandUpload As System.Windows.Forms.ComboBox
    Friend WithEvents tsmProdcutBulkAddExcelPaste As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmProdcutBulkAddExcelCopyHeader As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmProdcutDeleteAll As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' At class level Dim makes these fields Private, and both hold zero until assigned.
    ''' </summary>
    Dim wl_enqID As Int64
    Dim wl_enqNumber As Int64

    ''' <summary>
    ''' This is the only Public field, so code outside the form can set the customer ID before the
    ''' form uses it.
    ''' </summary>
    Public wl_cusID As Int64

    ''' <summary>
    ''' The table stays Nothing until assigned, so any read must come after it is created.
    ''' </summary>
    Private dt_EnqProdDetail As DataTable

    ''' <summary>
    ''' These Boolean flags for add, modify, delete and print all default to False.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean

    Private bw_Delete As Boolean
    Private bw_Print As Boolean

    Private wb_EnableAttachment_S As Boolean

    Private wb_IsFTP As Boolean
    Private ws_FileFrom As String
    Private ws_FileName As String

    Private ls_callingfrm As String

    Private bl_CanAssign As Boolean

    Private wb_EnableAttachment As Boolean
    Private ws_AttachmentPath As String

    Private wl_ShowCustomer As Int64

    ''' <summary>
    ''' These mail and SMS employee objects start as Nothing.
    ''' </summary>
    Private wo_EmailEmployee As clsApp.Utility.Mail.Employee
    Private wo_SMSEmployee As clsApp.Utility.SMS.Employee
    Private wl_Title_empID As Int64
    Private ws_Title_empName As String
    Private wb_Title_Employee_ShowNoTeam As Boolean
    Private wl_Title_TeamID As Int64
    Private ws_Title_TeamName As String

    'Signature
    Private ws_CP_MailSignature_Employee As String
    Private ws_CP_SMSSignature_Employee As String
    Private ws_CP_MailSignature_Customer As String
    Private ws_CP_SMSSignature_Customer As String

    'CP Attachment
    Private wo_cpAttachment As clsControlPanel.Attachment
    Private wo_cpAttachmentS As clsControlPanel.AttachmentS

    ''' <summary>
    ''' This team table and the strings for name, address, contact and tax number hold report title
    ''' data, with a team ID that defaults to zero.
    ''' </summary>
    Private wodt_ReportTitle_Team As DataTable
    Private ws_rtName As String
    Private ws_rtAddress As String
    Private ws_rtContact As String
    Private ws_rtTaxNo As String
    Private wl_teamID As Int64
End Class
