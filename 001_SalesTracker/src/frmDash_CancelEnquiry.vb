' Declares the designer half of a Windows Forms window that implements ITransaction. It holds the
' controls for a cancellation enquiry: a date range picked through a combo box or two date
' pickers, a Show button, and grids for cancel reasons, products and product values, laid out in
' tabs and Infragistics dockable panes. The constructor must build the controls before anything
' uses them, and Dispose releases the designer's component container along with the form.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_CancelEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets handlers attach through Handles clauses; assigning a new control to one of
    ''' these fields moves those handlers to it and detaches them from the old one.
    ''' </summary>
    Friend WithEvents lblDisplay As System.Windows.Forms.Label
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents lblTo As System.Windows.Forms.Label
    Friend WithEvents lblFrom As System.Windows.Forms.Label
    Friend WithEvents cboDateRange As System.Windows.Forms.ComboBox
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShow As System.Windows.Forms.Button
    Friend WithEvents grdCancelReason As System.Windows.Forms.DataGridView
    Friend WithEvents tabProduct As System.Windows.Forms.TabPage
    Friend WithEvents UltraDockManager1 As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents treeviewDashBoard As System.Windows.Forms.TreeView
    Friend WithEvents panelDashboard As System.Windows.Forms.Panel
    Friend WithEvents TabControl2 As System.Windows.Forms.TabControl
    Friend WithEvents tabOverview As System.Windows.Forms.TabPage
    Friend WithEvents UltraLabel4 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents TabControl3 As System.Windows.Forms.TabControl
    Friend WithEvents tabSource As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The auto-hide control and the four unpinned tab areas, one per form edge, are the surfaces
    ''' the UltraDockManager uses to show panes that are unpinned from the docking areas.
    ''' </summary>
    Friend WithEvents _frmDash_CancelEnquiryAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents DockableWindow1 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents WindowDockingArea1 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents WindowDockingArea2 As Infragistics.Win.UltraWinDock.WindowDockingArea
    Friend WithEvents DockableWindow2 As Infragistics.Win.UltraWinDock.DockableWindow
    Friend WithEvents _frmDash_CancelEnquiryUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_CancelEnquiryUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_CancelEnquiryUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_CancelEnquiryUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents ultraTabChildProduct As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdCancelProduct As System.Windows.Forms.DataGridView
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductValue As System.Windows.Forms.DataGridView
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel

#Region "Decleration"

    Private ls_SQL As String
    Private ls_FromDate As String
    Private ls_ToDate As String
    Private wl_EmpID As Long
    Private wl_TeamID As Long
    Private wb_Flag As Boolean
    Private wl_SelectedIndex As Long

#End Region

    ''' <summary>
    ''' Every control field stays Nothing until InitializeComponent runs, so any setup that touches
    ''' the controls has to follow this call.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()> _
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' disposing is True only for an explicit Dispose call; from the finalizer other managed
        ' objects may already be gone, so the container is left alone, and it is Nothing when the
        ' designer added no components that need one.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths so the form still frees its window handle and child
        ' controls.
        MyBase.Dispose(disposing)
    End Sub

End Class
