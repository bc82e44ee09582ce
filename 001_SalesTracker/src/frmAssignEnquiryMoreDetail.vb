' Declares a Windows Forms window that shows one enquiry's details across tabs for products,
' attachments, follow-up links and status, with payment fields and a close button. The controls
' are declared WithEvents so Handles clauses can attach event handlers to them. Two private fields
' carry the enquiry number and a product-detail table. The constructor builds the controls, and
' Dispose releases the component container before the base form is disposed.
Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmAssignEnquiryMoreDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' These header labels show the enquiry number, date and time, above the tab pages.
    ''' </summary>
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblEnqTime As System.Windows.Forms.Label
    Friend WithEvents lblEnqDate As System.Windows.Forms.Label
    Friend WithEvents lblEnquiryNo As System.Windows.Forms.Label
    ''' <summary>
    ''' The products tab pairs a product grid with an amount box.
    ''' </summary>
    Friend WithEvents TabProducts As System.Windows.Forms.TabPage
    Friend WithEvents txtAmount As System.Windows.Forms.TextBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents grdProductDetails As System.Windows.Forms.DataGridView
    Friend WithEvents Label30 As System.Windows.Forms.Label
    ''' <summary>
    ''' The attachment and link tabs each pair a grid with a view button.
    ''' </summary>
    Friend WithEvents TabAttachment As System.Windows.Forms.TabPage
    Friend WithEvents btnViewFile As System.Windows.Forms.Button
    Friend WithEvents grdAttachment As System.Windows.Forms.DataGridView
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents TabLink As System.Windows.Forms.TabPage
    Friend WithEvents bntViewLinkfile As System.Windows.Forms.Button
    Friend WithEvents grdFollowupLink As System.Windows.Forms.DataGridView
    Friend WithEvents Label40 As System.Windows.Forms.Label
    ''' <summary>
    ''' The status tab holds the status, reason, date and remarks boxes, plus the ordered-products
    ''' grid and incentive and total boxes.
    ''' </summary>
    Friend WithEvents TabStatus As System.Windows.Forms.TabPage
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents txtStatusDate As System.Windows.Forms.TextBox
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents txtOstatus As System.Windows.Forms.TextBox
    Friend WithEvents grdOrderProduct As System.Windows.Forms.DataGridView
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents txtIncentive As System.Windows.Forms.TextBox
    Friend WithEvents txtTotalAmt As System.Windows.Forms.TextBox
    Friend WithEvents txtBankName As System.Windows.Forms.TextBox
    Friend WithEvents txtAmountPaid As System.Windows.Forms.TextBox
    ''' <summary>
    ''' This group box gathers the payment date, type, cheque number, bank, amount paid and remarks.
    ''' </summary>
    Friend WithEvents grpPayment As System.Windows.Forms.GroupBox
    Friend WithEvents txtPaymentdate As System.Windows.Forms.TextBox
    Friend WithEvents txtPaymentType As System.Windows.Forms.TextBox
    Friend WithEvents txtChequeNo As System.Windows.Forms.TextBox
    Friend WithEvents txtPaymentRemarks As System.Windows.Forms.TextBox
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents txtStatusRemarks As System.Windows.Forms.TextBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents lblDateStatus As System.Windows.Forms.Label
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblstatusRemarks As System.Windows.Forms.Label

    ''' <summary>
    ''' As a Long field this starts at 0 until it is assigned.
    ''' </summary>
    Private wl_EnquiryNo As Long
    ''' <summary>
    ''' The table is created with the form, so it is never Nothing, but it starts with no columns or
    ''' rows.
    ''' </summary>
    Private dt_ProductDetail As New DataTable

    ''' <summary>
    ''' InitializeComponent must run first so the WithEvents controls exist before any handler or
    ''' caller touches them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Finally block makes the base form's Dispose run even if disposing the component
        ' container throws.
        Try
            ' Components are released only on an explicit Dispose, not during finalization, and
            ' the container may be Nothing when the form has none.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
