' Designer-side part of a Windows Forms form that mixes standard controls with Infragistics labels
' and tab controls. It declares the control fields, the component container and its disposal, plus
' class-level working fields shared with the other parts of the class. The DataTable fields are
' created by their initializers before the constructor body runs, so they exist before
' InitializeComponent is called.
Imports Infragistics.Win.UltraWinChart
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_NewEnquiryMore
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Fields declared with Dim at class level are Private; these strings stay Nothing until
    ''' assigned.
    ''' </summary>
    Dim ls_SQL, ls_FromDate, ls_ToDate As String
    Dim wl_EmpID As Long
    ''' <summary>
    ''' Long fields start at 0 until assigned.
    ''' </summary>
    Dim wl_EnqID, wl_cusID, wl_SelectedIndex As Long
    Dim odt_RetEnquiry As New DataTable
    Dim dt_EnqProdDetail As New DataTable
    Dim dt_FollowUpDetail As New DataTable
    Dim wl_TeamID As Long
    ''' <summary>
    ''' Starts as False until assigned.
    ''' </summary>
    Dim wb_Flag As Boolean

    ''' <summary>
    ''' Every control field below is Nothing until InitializeComponent runs, so no control may be
    ''' touched before this call.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The components container is only Nothing when no designer component was added. When
        ' disposing is False, managed objects are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs on both paths, so the form's own resources are always released.
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind, and assigning a new control to a field moves its
    ''' handlers to that control.
    ''' </summary>
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblEnqTime As System.Windows.Forms.Label
    Friend WithEvents lblEnqDate As System.Windows.Forms.Label
    Friend WithEvents lblEnquiryNo As System.Windows.Forms.Label
    Friend WithEvents tpProductDetails As System.Windows.Forms.TabPage
    Friend WithEvents grdProductDetail As System.Windows.Forms.DataGridView
    Friend WithEvents lblProductDetails As System.Windows.Forms.Label
    Friend WithEvents tpFollowup As System.Windows.Forms.TabPage
    Friend WithEvents grpboxNextFollowupDetails As System.Windows.Forms.GroupBox
    Friend WithEvents txtNextFollowupTime As System.Windows.Forms.TextBox
    Friend WithEvents txtNextFollowupRemarks As System.Windows.Forms.TextBox
    Friend WithEvents txtNextFollowupDate As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents grdFollowUp As System.Windows.Forms.DataGridView
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents grdEnquiry As System.Windows.Forms.DataGridView
    Friend WithEvents ultraLblHeadChart As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents tabProduct As System.Windows.Forms.TabPage
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductCount As System.Windows.Forms.DataGridView
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductValue As System.Windows.Forms.DataGridView
    Friend WithEvents UltraLabel1 As Infragistics.Win.Misc.UltraLabel
End Class
