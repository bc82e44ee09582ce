' Declares the controls and working state of a sales dashboard form with grids for enquiries and
' follow-ups, text boxes for the next follow-up's date, time and remarks, and a two-page tab
' control of product grids. The constructor builds the controls before any other code runs.
' Dispose releases the components container and then the base form.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Excel
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_PendingFollowup
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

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
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTillDate As System.Windows.Forms.Label
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    ''' <summary>
    ''' The two tab pages each pair a heading label with a grid, one grid for product counts and one
    ''' for product values.
    ''' </summary>
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductCount As System.Windows.Forms.DataGridView
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductValue As System.Windows.Forms.DataGridView

    Dim wl_enqID As Long
    Dim wl_cusID As Long
    ''' <summary>
    ''' These tables are created with the form, so they are never Nothing, even before any rows are
    ''' loaded.
    ''' </summary>
    Dim odt_RetEnquiry As New DataTable
    Dim dt_EnqProdDetail As New DataTable
    Dim dt_FollowUpDetail As New DataTable
    Dim wl_EmpID As Long
    Dim wl_TeamID As Long
    Dim wb_Flag As Boolean

    ''' <summary>
    ''' InitializeComponent must run first so that every WithEvents control exists before any
    ''' handler or other code uses it.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' components can be Nothing, and it is released only when disposing is True, so a
        ' finalizer run never touches managed objects.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whatever the branch did, so the form's own resources are always
        ' released.
        MyBase.Dispose(disposing)
    End Sub
End Class
