Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_Org_Pro
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' The Try/Finally is required so that a failure in the container cleanup cannot skip the
        ' base class cleanup below.
        Try
            ' When disposing is False, the call comes from the finalizer, and other managed
            ' objects may already be finalized, so only the explicit Dispose path touches the
            ' container. The null check covers a form whose designer added no container-based
            ' components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' MyBase.Dispose sits in the Finally block so the base form always releases its window
            ' handle and its own resources, even when disposing the component container throws.
            ' Calling it before components.Dispose would tear down the form while its tooltip and
            ' other components were still alive.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblQuotAmount As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label
    Friend WithEvents lblpcClosure As System.Windows.Forms.Label

#Region "Veriable Declarations"

    ''' <summary>
    ''' A Boolean field starts as False, so Excel export stays off until code in this class sets
    ''' this flag.
    ''' </summary>
    Private wb_CanExportToExcel As Boolean
    ''' <summary>
    ''' String fields start as Nothing, not as an empty string, so code that reads these titles
    ''' before the first assignment gets Nothing.
    ''' </summary>
    Private ws_PieChartTitle_Lead As String ' Variable Declare to Store the Current Team BreakUp Label
    Private ws_PieChartTitle_FollowUp As String ' Variable Declare to Store the Current Team BreakUp Label
    Private ws_PieChartTitle_Closure As String ' Variable Declare to Store the Current Team BreakUp Label

#End Region

End Class
