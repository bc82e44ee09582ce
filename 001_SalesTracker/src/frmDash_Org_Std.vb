' Declares the controls and the disposal logic for a dashboard form built from Windows Forms
' labels, panels, picture boxes and Infragistics group boxes. The control fields are declared here
' without instances or layout, and the order of those fields has no effect on how the form
' appears. Dispose releases the designer's component container before the base form runs its own
' cleanup. Four plain fields at the end hold one flag and three text values that the form's other
' code can read and set.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_Org_Std
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes the base disposal run even when disposing the component container
        ' throws.
        Try
            ' The disposing flag is False on the finalizer path, so managed components are
            ' released only on an explicit Dispose. The components field stays Nothing when no
            ' designer component needed a container, and this check guards against that case.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' The base Form's Dispose runs last and does its own cleanup, including disposing the
            ' controls the form contains.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses bind to this control's events. Assigning a new instance to
    ''' the field moves those handlers to the new control.
    ''' </summary>
    Friend WithEvents pnlOrgTitle As System.Windows.Forms.Panel
    Friend WithEvents btnDashExit As System.Windows.Forms.Button
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents lbltitle As System.Windows.Forms.Label
    ''' <summary>
    ''' UltraGroupBox is a group box control from the Infragistics Win.Misc library.
    ''' </summary>
    Friend WithEvents ugbMain1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblConversions As System.Windows.Forms.Label
    Friend WithEvents ugbSub1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblNewAmount As System.Windows.Forms.Label
    Friend WithEvents lblNewLeads As System.Windows.Forms.Label
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents ugbSub2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblOpenAmount As System.Windows.Forms.Label
    Friend WithEvents lblOpen As System.Windows.Forms.Label
    Friend WithEvents lblOpenLeads As System.Windows.Forms.Label
    Friend WithEvents ugbSub3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblWonLeads As System.Windows.Forms.Label
    Friend WithEvents lblWon As System.Windows.Forms.Label
    Friend WithEvents lblWonAmount As System.Windows.Forms.Label
    Friend WithEvents ugbSub4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblLostAmount As System.Windows.Forms.Label
    Friend WithEvents lblLostLeads As System.Windows.Forms.Label
    Friend WithEvents lblLost As System.Windows.Forms.Label
    Friend WithEvents ugbSub5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblUnassignLeads As System.Windows.Forms.Label
    Friend WithEvents lblUnassigned As System.Windows.Forms.Label
    Friend WithEvents ugbMain2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblFollowUps As System.Windows.Forms.Label
    Friend WithEvents ugbSub6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblPendingLeads As System.Windows.Forms.Label
    Friend WithEvents lblPending As System.Windows.Forms.Label
    Friend WithEvents ugbSub7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblContactLeads As System.Windows.Forms.Label
    Friend WithEvents lblContacted As System.Windows.Forms.Label
    Friend WithEvents lblPchartFupType As System.Windows.Forms.Label
    Friend WithEvents ugbMain4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblRevenue As System.Windows.Forms.Label
    Friend WithEvents lblPchartLead As System.Windows.Forms.Label
    Friend WithEvents pbOrgDashboard As System.Windows.Forms.PictureBox
    Friend WithEvents picRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ugbClosure As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label
    Friend WithEvents lblpcClosure As System.Windows.Forms.Label
    Friend WithEvents lblclosure As System.Windows.Forms.Label
    Friend WithEvents UltraGroupBox1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblQuotLeads As System.Windows.Forms.Label
    Friend WithEvents lblQuotation As System.Windows.Forms.Label
    Friend WithEvents lblQuotAmount As System.Windows.Forms.Label

    ''' <summary>
    ''' A class-level Dim is Private. The flag starts as False until code sets it.
    ''' </summary>
    Dim wb_CanExportToExcel As Boolean
    ''' <summary>
    ''' The three title fields start as Nothing, not as empty strings, so code that reads them
    ''' before they are assigned must allow for that.
    ''' </summary>
    Dim ws_PieChartTitle_Lead As String
    Dim ws_PieChartTitle_FollowUp As String
    Dim ws_PieChartTitle_Closure As String
End Class
