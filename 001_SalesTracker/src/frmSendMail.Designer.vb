Imports System.Drawing.Printing

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSendMail
    Inherits System.Windows.Forms.Form

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents tabpageProductDetails As System.Windows.Forms.TabPage
    Friend WithEvents btnProdClose As System.Windows.Forms.Button
    Friend WithEvents btnProdNext As System.Windows.Forms.Button
    Friend WithEvents btnProdPrevious As System.Windows.Forms.Button
    Friend WithEvents lstProductTo As System.Windows.Forms.ListBox
    Friend WithEvents btnRemoveProductTo As System.Windows.Forms.Button
    Friend WithEvents btnAddProductTo As System.Windows.Forms.Button
    Friend WithEvents lstProductFrom As System.Windows.Forms.ListBox
    Friend WithEvents btnAddCusttypeTo As System.Windows.Forms.Button
    Friend WithEvents btnCustclose As System.Windows.Forms.Button
    Friend WithEvents btnCustNext As System.Windows.Forms.Button
    Friend WithEvents lstboxRegionFrom As System.Windows.Forms.ListBox
    Friend WithEvents tabpageTypeText As System.Windows.Forms.TabPage
    Friend WithEvents btnTypetxtClose As System.Windows.Forms.Button
    Friend WithEvents btnTypetxtNext As System.Windows.Forms.Button
    Friend WithEvents btnTypetxtPrevious As System.Windows.Forms.Button
    Friend WithEvents txtMsgText As System.Windows.Forms.TextBox
    Friend WithEvents btnMailPrevious As System.Windows.Forms.Button
    Friend WithEvents btnClose As System.Windows.Forms.Button
    Friend WithEvents btnMailClose As System.Windows.Forms.Button
    Friend WithEvents tabpageMail As System.Windows.Forms.TabPage
    Friend WithEvents btnPrevious As System.Windows.Forms.Button
    Friend WithEvents grdSendMailCustomer As System.Windows.Forms.DataGridView
    Friend WithEvents btnRemove As System.Windows.Forms.Button
    Friend WithEvents tabpageMailCustList As System.Windows.Forms.TabPage
    Friend WithEvents btnMailFinish As System.Windows.Forms.Button
    Friend WithEvents grdCustomerList As System.Windows.Forms.DataGridView
    Friend WithEvents btnCustPrevious As System.Windows.Forms.Button
    Friend WithEvents btnRemoveRegionTo As System.Windows.Forms.Button
    Friend WithEvents btnRemoveFromSourceto As System.Windows.Forms.Button
    Friend WithEvents btnAddToSourceto As System.Windows.Forms.Button
    Friend WithEvents btnAddRegionTo As System.Windows.Forms.Button
    Friend WithEvents btnRemoveFromtypeto As System.Windows.Forms.Button
    Friend WithEvents btnAddTotypeto As System.Windows.Forms.Button
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents tabpageIntro As System.Windows.Forms.TabPage
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lstboxSourceFrom As System.Windows.Forms.ListBox
    Friend WithEvents tabpageEnqiryDetails As System.Windows.Forms.TabPage
    Friend WithEvents dtpFromDt As System.Windows.Forms.DateTimePicker
    Friend WithEvents lstboxSourceTo As System.Windows.Forms.ListBox
    Friend WithEvents lstboxTypeTo As System.Windows.Forms.ListBox
    Friend WithEvents lstboxTypeFrom As System.Windows.Forms.ListBox
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents btnEnquiryClose As System.Windows.Forms.Button
    Friend WithEvents btnEnquiryNext As System.Windows.Forms.Button
    Friend WithEvents btnEnquiryPrevious As System.Windows.Forms.Button
    Friend WithEvents tabcontrolMail As System.Windows.Forms.TabControl
    Friend WithEvents tabpageCustomerDetails As System.Windows.Forms.TabPage
    Friend WithEvents btnRemoveCusttypeto As System.Windows.Forms.Button
    Friend WithEvents lstboxRegionTo As System.Windows.Forms.ListBox
    Friend WithEvents lstboxCustTypeTo As System.Windows.Forms.ListBox
    Friend WithEvents lstboxCustTypeFrom As System.Windows.Forms.ListBox
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblMsgText As System.Windows.Forms.Label
    Friend WithEvents lblHTMLfile As System.Windows.Forms.Label
    Friend WithEvents lblBody As System.Windows.Forms.Label
    Friend WithEvents lblSubject As System.Windows.Forms.Label
    Friend WithEvents btnAttachBrowse As System.Windows.Forms.Button
    Friend WithEvents txtAttachFileBrowse As System.Windows.Forms.TextBox
    Friend WithEvents btnHTMLFileBrowse As System.Windows.Forms.Button
    Friend WithEvents txtHtmlFilePath As System.Windows.Forms.TextBox
    Friend WithEvents rdbtnHTML As System.Windows.Forms.RadioButton
    Friend WithEvents rdbtnText As System.Windows.Forms.RadioButton
    Friend WithEvents txtSubject As System.Windows.Forms.TextBox
    Friend WithEvents lblAttachment As System.Windows.Forms.Label
    Friend WithEvents btnRemove_ALL_Fromtypeto As System.Windows.Forms.Button
    Friend WithEvents btnAdd_ALL_Totypeto As System.Windows.Forms.Button
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents DateTimePicker2 As System.Windows.Forms.DateTimePicker
    Friend WithEvents ListBox2 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox3 As System.Windows.Forms.ListBox
    Friend WithEvents ListBox4 As System.Windows.Forms.ListBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents btnAdd_ALL_ToSourceto As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_FromSourceto As System.Windows.Forms.Button
    Friend WithEvents btnAdd_All_CusttypeTo As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_Custtypeto As System.Windows.Forms.Button
    Friend WithEvents btnAdd_ALL_RegionTo As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_RegionTo As System.Windows.Forms.Button
    Friend WithEvents btnRemove_ALL_ProductTo As System.Windows.Forms.Button
    Friend WithEvents btnAdd_ALL_ProductTo As System.Windows.Forms.Button
    Friend WithEvents btnPreview As System.Windows.Forms.Button
    Private dt_ProductListMain As New DataTable
    Private dt_ProductListSelect As New DataTable
    Private dt_CustomerTypeMain As New DataTable
    Private dt_CustomerTypeSelect As New DataTable
    Private dt_CustomerRegionMain As New DataTable
    Private dt_CustomerRegionSelect As New DataTable
    Private dt_EnquiryTypeMain As New DataTable
    Private dt_EnquiryTypeSelect As New DataTable
    Private dt_SourceMain As New DataTable
    Private dt_SourceSelect As New DataTable
    Private dt_CustomerGrid As DataTable

    Private ws_ProductSelection As String
    Private ws_CustTypeSelection As String
    Private ws_RegionSelection As String
    Private ws_EnquiryTypeSelection As String
    Private ws_SourceSelection As String
    Private ws_EnquiryDate As String
    Private ws_Flag As Boolean
    Private wl_ModID As Long

    Private wb_EmailEnabled As Boolean
    Friend WithEvents lblSendMsg As System.Windows.Forms.Label
    Friend WithEvents panelEnqType As System.Windows.Forms.Panel
    Friend WithEvents panelEnqSource As System.Windows.Forms.Panel
    Friend WithEvents chkboxAllType As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxAllSource As System.Windows.Forms.CheckBox
    Friend WithEvents panelCustType As System.Windows.Forms.Panel
    Friend WithEvents panelCustRegion As System.Windows.Forms.Panel
    Friend WithEvents chkboxAllCustType As System.Windows.Forms.CheckBox
    Friend WithEvents chkboxAllRegion As System.Windows.Forms.CheckBox
    Friend WithEvents panelProduct As System.Windows.Forms.Panel
    Friend WithEvents chkboxAllProduct As System.Windows.Forms.CheckBox
    Friend WithEvents lblTotal As System.Windows.Forms.Label
    Friend WithEvents lblGtotalCount As System.Windows.Forms.Label
    Friend WithEvents lblSuccessCount As System.Windows.Forms.Label
    Friend WithEvents lblFailCount As System.Windows.Forms.Label
    Friend WithEvents lblGTotal As System.Windows.Forms.Label
    Friend WithEvents lblSuccess As System.Windows.Forms.Label
    Friend WithEvents lblFail As System.Windows.Forms.Label
    Friend WithEvents picContinue As System.Windows.Forms.PictureBox
    Friend WithEvents lblTypeTextTitle As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblTitle As System.Windows.Forms.Label
    Friend WithEvents lblTypeAndRegion As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ttSemdMail As System.Windows.Forms.ToolTip
    Friend WithEvents pbExport As PictureBox
    Friend WithEvents uegbExcel As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ExcelExportReport As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents btnEmailNext As Button
End Class
