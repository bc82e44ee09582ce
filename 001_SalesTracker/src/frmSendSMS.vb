' Declares the controls and working state of a Windows Forms form for sending SMS, using standard
' WinForms controls and an Infragistics grid with an Excel exporter. The fields are named for
' filters by product, customer type, region, enquiry type and source, a from/to date range, and
' total, success and fail counts. Dispose releases the designer's component container before the
' base form cleans up. The constructor builds the controls through InitializeComponent.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Imports System.Net.WebClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmSendSMS
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally makes MyBase.Dispose run even if disposing the component container
        ' throws.
        Try
            ' The container is released only on an explicit Dispose call (disposing True), not
            ' from a finalizer, and is skipped when no container was created and components is
            ' Nothing.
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
    ''' WithEvents lets Handles clauses attach to these controls' events, and Friend scope lets any
    ''' code in the same assembly reach them.
    ''' </summary>
    Friend WithEvents btnAdd_All_CusttypeTo As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_Custtypeto As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_ProductTo As System.Windows.Forms.Button
    Friend WithEvents btnAdd_ALL_ProductTo As System.Windows.Forms.Button
    Friend WithEvents chkboxAllSource As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxAllCustType As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxAllRegion As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxAllProduct As System.Windows.Forms.CheckBox
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents panelEnqSource As System.Windows.Forms.Panel
    Friend WithEvents panelCustType As System.Windows.Forms.Panel
    Friend WithEvents panelCustRegion As System.Windows.Forms.Panel
    Friend WithEvents panelProduct As System.Windows.Forms.Panel
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblGTotal As System.Windows.Forms.Label
    Friend WithEvents lblSuccess As System.Windows.Forms.Label
    Friend WithEvents lblFail As System.Windows.Forms.Label
    Friend WithEvents lblGtotalCount As System.Windows.Forms.Label
    Friend WithEvents lblSuccessCount As System.Windows.Forms.Label
    Friend WithEvents lblFailCount As System.Windows.Forms.Label
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents lblCount As System.Windows.Forms.Label
    Friend WithEvents picContinue As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents lblSmstextTitle As System.Windows.Forms.Label
    Friend WithEvents lblTypeAndRegion As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ttSMS As System.Windows.Forms.ToolTip
    Friend WithEvents pbExport As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The grid and exporter are Infragistics types, which is why the Infragistics namespaces are
    ''' imported at the top.
    ''' </summary>
    Friend WithEvents uegbExcel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ExcelExportReport As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents btnSMSNext As System.Windows.Forms.Button
    Friend WithEvents panelEnqType As System.Windows.Forms.Panel
    Friend WithEvents btnRemove_Fromtypeto As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_Fromtypeto As System.Windows.Forms.Button
    Friend WithEvents btnAddTotypeto As System.Windows.Forms.Button
    Friend WithEvents btnAddALLTotypeto As System.Windows.Forms.Button
    Friend WithEvents lstboxTypeFrom As System.Windows.Forms.ListBox
    Friend WithEvents lstboxTypeTo As System.Windows.Forms.ListBox
    Friend WithEvents chkboxAllType As System.Windows.Forms.CheckBox

#Region " Variables "

    ''' <summary>
    ''' The filter tables come in five Main/Select pairs, all created empty as the form is
    ''' constructed, so none of them is ever Nothing; dt_CustomerGrid has no New and stays Nothing
    ''' until something assigns it.
    ''' </summary>
    Dim dt_ProductListMain As New DataTable()
    Dim dt_ProductListSelect As New DataTable()
    Dim dt_CustomerTypeMain As New DataTable()
    Dim dt_CustomerTypeSelect As New DataTable()
    Dim dt_CustomerRegionMain As New DataTable()
    Dim dt_CustomerRegionSelect As New DataTable()
    Dim dt_EnquiryTypeMain As New DataTable()
    Dim dt_EnquiryTypeSelect As New DataTable()
    Dim dt_SourceMain As New DataTable()
    Dim dt_SourceSelect As New DataTable()
    Dim dt_CustomerGrid As DataTable

    ''' <summary>
    ''' These selection strings and ws_EnquiryDate have no initializer, so each holds Nothing until
    ''' assigned.
    ''' </summary>
    Dim ws_ProductSelection As String
    Dim ws_CustTypeSelection As String
    Dim ws_RegionSelection As String
    Dim ws_EnquiryTypeSelection As String
    Dim ws_SourceSelection As String

    Dim ws_EnquiryDate As String

    ''' <summary>
    ''' Without initializers this flag starts as False and the Long starts as 0.
    ''' </summary>
    Private wb_SMSenabled As Boolean

    Private wl_ModID As Long
#End Region

    ''' <summary>
    ''' InitializeComponent must run before any control field is used, because until it runs every
    ''' WithEvents field is Nothing.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
