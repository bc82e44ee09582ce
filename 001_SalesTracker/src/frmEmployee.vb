' Declares the employee form's controls, working state and cleanup as one partial Windows Forms
' class that also implements IMaster. The control fields are declared WithEvents, so event
' handlers can bind to them through Handles clauses. The private fields hold Long identifiers,
' Boolean flags and cached DataTables that the form's methods share. Dispose releases the
' component container before calling the base form's Dispose, so anything in that container is
' freed together with the window.
Imports Microsoft.VisualBasic.FileIO

Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Outlook

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Holds non-visual components tied to the form's lifetime. It stays Nothing if nothing was
    ''' ever added, which is why Dispose tests it before use.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents so handler methods can subscribe with Handles clauses, and Friend so
    ''' other code in the same assembly can reach each control directly.
    ''' </summary>
    Friend WithEvents tsmiDeactivateUsersTransferData As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cboShowCustomer As System.Windows.Forms.ComboBox
    Friend WithEvents lblShowCustomer As System.Windows.Forms.Label
    Friend WithEvents txtMonthlyTarget As System.Windows.Forms.TextBox
    Friend WithEvents lblMonthlyTarget As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkEmpEmail As System.Windows.Forms.CheckBox
    Friend WithEvents chkEmpSMS As System.Windows.Forms.CheckBox
    Friend WithEvents lblLeads As System.Windows.Forms.Label
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents txtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cboSearchValue As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchText As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchCombo As System.Windows.Forms.Label
    Friend WithEvents lblSearchText As System.Windows.Forms.Label
    Friend WithEvents lblEmpGridLabel As System.Windows.Forms.Label
    Friend WithEvents btnAddempDesignationCombo As System.Windows.Forms.Button
    Friend WithEvents btnRefreshEmpDesignationCombo As System.Windows.Forms.Button
    Friend WithEvents cboDesignation As System.Windows.Forms.ComboBox
    Friend WithEvents lblDesignation As System.Windows.Forms.Label
    Friend WithEvents chkAssignLeads As System.Windows.Forms.CheckBox
    Friend WithEvents btnRefreshCoordinator As System.Windows.Forms.Button
    Friend WithEvents cboCoordinator As System.Windows.Forms.ComboBox
    Friend WithEvents lblCoordinator As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lstTeam As System.Windows.Forms.ListBox
    Friend WithEvents lblTeamTitle As System.Windows.Forms.Label
    Friend WithEvents chkAllowNoTeam As System.Windows.Forms.CheckBox
    Friend WithEvents cboDefaultTeam As System.Windows.Forms.ComboBox
    Friend WithEvents lblDefaultTeam As System.Windows.Forms.Label
    Friend WithEvents btnmnuAdhocEmployee As System.Windows.Forms.Button
    Friend WithEvents btnmnuAdhocTeam As System.Windows.Forms.Button
    Friend WithEvents cmsAdhocTeam As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsAdhocEmployee As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAdhocEmpAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAdhocEmpDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblNotesCount As System.Windows.Forms.Label

    ''' <summary>
    ''' Long fields read as 0 until something assigns them.
    ''' </summary>
    Private wl_EmpID As Long
    ''' <summary>
    ''' Public rather than Private, so code outside the form can set or read it directly.
    ''' </summary>
    Public wl_DeactivateEmloyeeID As Long
    ''' <summary>
    ''' Each of these flags starts False until assigned.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
    ''' <summary>
    ''' Both tables stay Nothing until assigned, so touching a member before then raises a
    ''' NullReferenceException.
    ''' </summary>
    Private odt_Team As DataTable
    Private odt_Employee As DataTable

    ''' <summary>
    ''' True while the employee loaded by wp_Retrieve is active, so already holds a licence and wp_Edit
    ''' may save it under the user cap. Starts as False.
    ''' </summary>
    Private bw_flag As Boolean

    ''' <summary>
    ''' Both flags start False until assigned.
    ''' </summary>
    Private wb_cp_Employee_SMS As Boolean
    Private wb_cp_Employee_Email As Boolean

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Managed resources are released only when disposing is True. On the finalizer path
        ' disposing is False, and components is left alone because the objects it holds may
        ' already have been finalized.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' Called last and unconditionally, so the base form always releases its own handle and
        ' controls, even when components is Nothing.
        MyBase.Dispose(disposing)
    End Sub
End Class
