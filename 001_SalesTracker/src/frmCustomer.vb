' Declares the designer half of a Windows Forms form that implements ITransaction, holding its
' controls, its component container and its per-instance state. Each control is a Friend
' WithEvents field, so handlers anywhere in this partial class can bind to it with a Handles
' clause. Alongside the controls, it keeps a Long, two DataTables and three Boolean flags that any
' part of the class can read.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Microsoft.Office.Interop

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, not from the finalizer, and the
        ' container stays Nothing when the designer added no components.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs in every case, so the form's own handle and child controls are freed
        ' even when there is no container.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents btnRefreshCustType As System.Windows.Forms.Button
    Friend WithEvents btnAddRegion As System.Windows.Forms.Button
    Friend WithEvents btnAddCustomerType As System.Windows.Forms.Button
    Friend WithEvents cboCustomerType As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshRegion As System.Windows.Forms.Button
    Friend WithEvents lblRegion As System.Windows.Forms.Label
    Friend WithEvents btnmnuContact As System.Windows.Forms.Button
    Friend WithEvents lblCustomerContact As System.Windows.Forms.Label
    Friend WithEvents grdCustomerContact As System.Windows.Forms.DataGridView
    Friend WithEvents cmsCusContact As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiCusConAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCusConEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCusConDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cboSearchValue As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchText As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchCombo As System.Windows.Forms.Label
    Friend WithEvents lblSearchText As System.Windows.Forms.Label
    Friend WithEvents lblCusGridLabel As System.Windows.Forms.Label
    Friend WithEvents txtTax As System.Windows.Forms.TextBox
    Friend WithEvents lblTax As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents cboTeam As System.Windows.Forms.ComboBox
    Friend WithEvents btnAddTeam As System.Windows.Forms.Button
    Friend WithEvents btnRefreshTeam As System.Windows.Forms.Button
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblNotesCount As System.Windows.Forms.Label

    Private wl_CusID As Long
    ''' <summary>
    ''' Both DataTables start as Nothing, so code reading them must check for Nothing before use.
    ''' </summary>
    Private dt_ContactPerson As DataTable
    Private dt_ImportantDate As DataTable

    ''' <summary>
    ''' All three flags start as False, as Boolean fields do in Visual Basic, so any check of them
    ''' finds every action off until code sets it.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean

End Class
