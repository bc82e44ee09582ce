' Designer-generated half of a dashboard form that declares its child controls: plain labels,
' Infragistics group boxes, a panel, picture boxes and an exit button, plus a few private settings
' fields. Dispose tears down the designer's component container before handing off to the base
' form. The controls are declared WithEvents, so handler methods can bind to them through Handles
' clauses.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.Shared
Imports Infragistics.Win.UltraWinChart
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmDash_Org_Bas
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally guarantees the base form still releases its handle and child controls even
        ' if disposing the component container throws.
        Try
            ' disposing is False when called from the finalizer, when managed objects must not be
            ' touched; components stays Nothing unless the designer created a container for
            ' non-visual components.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            ' Runs last so the base Form disposes its own controls after the extra components are
            ' gone.
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend access exposes these controls to any code in the assembly, not just this form.
    ''' </summary>
    Friend WithEvents lblUnassignLeads As System.Windows.Forms.Label
    Friend WithEvents lblFollowUps As System.Windows.Forms.Label
    Friend WithEvents lblPendingLeads As System.Windows.Forms.Label
    Friend WithEvents lblContactLeads As System.Windows.Forms.Label
    ''' <summary>
    ''' Each group box parents some of the labels; which labels sit in which box is set when the
    ''' layout is built, not by this declaration order.
    ''' </summary>
    Friend WithEvents ugbSub7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblContacted As System.Windows.Forms.Label
    Friend WithEvents lblPending As System.Windows.Forms.Label
    Friend WithEvents ugbSub6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbMain4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblRevenue As System.Windows.Forms.Label
    Friend WithEvents lblConversions As System.Windows.Forms.Label
    Friend WithEvents ugbMain2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pnlOrgTitle As System.Windows.Forms.Panel
    Friend WithEvents pbOrgDashboard As System.Windows.Forms.PictureBox
    Friend WithEvents btnDashExit As System.Windows.Forms.Button
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents lbltitle As System.Windows.Forms.Label
    Friend WithEvents lblPchartLead As System.Windows.Forms.Label
    Friend WithEvents ugbSub1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblNewAmount As System.Windows.Forms.Label
    Friend WithEvents lblNewLeads As System.Windows.Forms.Label
    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents lblUnassigned As System.Windows.Forms.Label
    Friend WithEvents ugbSub2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblOpenAmount As System.Windows.Forms.Label
    Friend WithEvents lblOpen As System.Windows.Forms.Label
    Friend WithEvents lblOpenLeads As System.Windows.Forms.Label
    Friend WithEvents ugbMain1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblWonLeads As System.Windows.Forms.Label
    Friend WithEvents lblWon As System.Windows.Forms.Label
    Friend WithEvents lblWonAmount As System.Windows.Forms.Label
    Friend WithEvents ugbSub4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblLostAmount As System.Windows.Forms.Label
    Friend WithEvents lblLostLeads As System.Windows.Forms.Label
    Friend WithEvents lblLost As System.Windows.Forms.Label
    Friend WithEvents ugbSub5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents picRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ugbClosure As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblpcClosure As System.Windows.Forms.Label
    Friend WithEvents lblclosure As System.Windows.Forms.Label
    Friend WithEvents ugbSub8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label

    ''' <summary>
    ''' A Boolean field starts as False, so exporting stays off until something assigns True.
    ''' </summary>
    Private wb_CanExportToExcel As Boolean

    ''' <summary>
    ''' These three titles start as Nothing until assigned, so any caller must set them before using
    ''' them as text.
    ''' </summary>
    Private ws_PieChartTitle_Lead As String
    Private ws_PieChartTitle_FollowUp As String
    Private ws_PieChartTitle_Closure As String

End Class
