' Declares the designer half of a Windows Forms form that implements ITransaction. The constructor
' builds the controls, and Dispose releases the component container. The fields hold the controls:
' docking tab areas, two tab pages that each have a label and a DataGridView, and a header group
' box with two labels. They also hold working state that the form's other methods share: SQL text,
' date strings, numeric IDs, a flag and three DataTables.
Option Strict Off
Option Explicit On

#Region "Imports"
Imports System.ComponentModel

Imports Microsoft.Win32

#End Region

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_OpenEnquiryDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Windows Form Designer generated code "
	''' <summary>
	''' MyBase.New must run before InitializeComponent so the Form exists before its controls are
	''' created.
	''' </summary>
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> _
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		' Managed components are released only on an explicit Dispose call. Components stays
		' Nothing when no designer component needed a container.
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		' Runs whether Disposing is True or False, so the base Form always cleans up its own
		' resources.
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer

    Friend WithEvents _frmDash_OpenEnquiryDetailUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_OpenEnquiryDetailUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmDash_OpenEnquiryDetailUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UltraTabControl1 As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabSharedControlsPage2 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel2 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductCount As System.Windows.Forms.DataGridView
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraLabel3 As Infragistics.Win.Misc.UltraLabel
    Friend WithEvents grdProductValue As System.Windows.Forms.DataGridView
    Friend WithEvents ultraGrpboxHeader As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblTillDate As System.Windows.Forms.Label
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
#End Region

#Region "Variable Declaration"
    Dim ls_SQL As String
    Dim ls_FromDate As String
    Dim ls_ToDate As String
    Dim wl_EmpID As Long
    ''' <summary>
    ''' In VB.NET the single As Long applies to both names, so wl_cusID is also a Long.
    ''' </summary>
    Dim wl_EnqID, wl_cusID As Long
    Dim wl_TeamID As Long
    Dim wb_Flag As Boolean
    ''' <summary>
    ''' Created with the form, so these tables start empty rather than Nothing.
    ''' </summary>
    Dim odt_RetEnquiry As New DataTable
    Dim dt_EnqProdDetail As New DataTable
    Dim dt_FollowUpDetail As New DataTable
#End Region


End Class
