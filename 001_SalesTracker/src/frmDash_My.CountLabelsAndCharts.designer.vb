Partial Class frmDash_My
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Friend WithEvents lblNew As System.Windows.Forms.Label
    Friend WithEvents lblNewLeads As System.Windows.Forms.Label
    Friend WithEvents lblNewAmount As System.Windows.Forms.Label
    Friend WithEvents lblOpenAmount As System.Windows.Forms.Label
    Friend WithEvents lblOpenLeads As System.Windows.Forms.Label
    Friend WithEvents lblOpen As System.Windows.Forms.Label
    Friend WithEvents lblWonAmount As System.Windows.Forms.Label
    Friend WithEvents lblWonLeads As System.Windows.Forms.Label
    Friend WithEvents lblWon As System.Windows.Forms.Label
    Friend WithEvents lblLostAmount As System.Windows.Forms.Label
    Friend WithEvents lblLostLeads As System.Windows.Forms.Label
    Friend WithEvents lblLost As System.Windows.Forms.Label
    Friend WithEvents lblPendingLeads As System.Windows.Forms.Label
    Friend WithEvents lblPending As System.Windows.Forms.Label
    Friend WithEvents lblContactLeads As System.Windows.Forms.Label
    Friend WithEvents lblContacted As System.Windows.Forms.Label
    Friend WithEvents lblQuotLeads As System.Windows.Forms.Label
    Friend WithEvents lblQuotation As System.Windows.Forms.Label
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents lbltitle As System.Windows.Forms.Label
    Friend WithEvents btnDashExit As System.Windows.Forms.Button
    Friend WithEvents picMyDash As System.Windows.Forms.PictureBox
    Friend WithEvents picRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ttDash_My As System.Windows.Forms.ToolTip
    Friend WithEvents lblPchartLead As System.Windows.Forms.Label
    Friend WithEvents lblPchartFupType As System.Windows.Forms.Label
    Friend WithEvents cmsFollowUp As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiFollowUp As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiFupZoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsEnquiry As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLeadType As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiRegion As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSource As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPriority As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiStage As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLeadZoom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents utcTeamDashboard As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Private WithEvents ucPieChartLead As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucPieChartFollowUp As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents ugbSub1 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub2 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub3 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub4 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub5 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub6 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents ugbSub7 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblRevenueChart As System.Windows.Forms.Label
    Friend WithEvents cmsRevenue As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiMontlhy As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDaily As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents ugbSub8 As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblCancelLeads As System.Windows.Forms.Label
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblCancelAmount As System.Windows.Forms.Label

End Class
