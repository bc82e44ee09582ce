Option Strict Off
Option Explicit On
Partial Class frmWizard
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    Friend WithEvents ttWizard As System.Windows.Forms.ToolTip
    Friend WithEvents btnFinish As System.Windows.Forms.Button
    Friend WithEvents pnlWizard As System.Windows.Forms.Panel
    Friend WithEvents btnNextMain As System.Windows.Forms.Button
    Friend WithEvents btnPreviousMain As System.Windows.Forms.Button
    Friend WithEvents btnSkipMain As System.Windows.Forms.Button
    Friend WithEvents btnExit As System.Windows.Forms.Button
    Friend WithEvents tpFinish As System.Windows.Forms.TabPage
    Friend WithEvents lblThankyou2 As System.Windows.Forms.Label
    Friend WithEvents lblThankYou As System.Windows.Forms.Label
    Friend WithEvents btnPrevStatus As System.Windows.Forms.Button
    Friend WithEvents btnSkip As System.Windows.Forms.Button
    Friend WithEvents tpStatus As System.Windows.Forms.TabPage
    Friend WithEvents picStatusCancel As System.Windows.Forms.PictureBox
    Friend WithEvents picStatusLost As System.Windows.Forms.PictureBox
    Friend WithEvents picStatusWon As System.Windows.Forms.PictureBox
    Friend WithEvents ugbStsDet As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbStatus As System.Windows.Forms.PictureBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents lblStReason As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents lblSt As System.Windows.Forms.Label
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents ufteStatus As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents txtCancel As System.Windows.Forms.TextBox
    Friend WithEvents txtLost As System.Windows.Forms.TextBox
    Friend WithEvents txtBooked As System.Windows.Forms.TextBox
    Friend WithEvents lblCancel As System.Windows.Forms.Label
    Friend WithEvents lblLost As System.Windows.Forms.Label
    Friend WithEvents lblBooked As System.Windows.Forms.Label
    Friend WithEvents btnNxtFinish As System.Windows.Forms.Button
    Friend WithEvents btnPrevFT As System.Windows.Forms.Button
    Friend WithEvents btnSkipStatus As System.Windows.Forms.Button
    Friend WithEvents tpFollowup As System.Windows.Forms.TabPage
    Friend WithEvents lblFUComment As System.Windows.Forms.Label
    Friend WithEvents ugbFollowup As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbFollowup As System.Windows.Forms.PictureBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents lblFTDet As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents lblFollowupType As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents ufteFT As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblFollouwpType As System.Windows.Forms.Label
    Friend WithEvents txtFollowupType As System.Windows.Forms.TextBox
    Friend WithEvents btnNxtStatus As System.Windows.Forms.Button
    Friend WithEvents btnPrevRegion As System.Windows.Forms.Button
    Friend WithEvents btnSkipFT As System.Windows.Forms.Button
    Friend WithEvents tpRegion As System.Windows.Forms.TabPage
    Friend WithEvents lblRComment As System.Windows.Forms.Label
    Friend WithEvents ugbRegion As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbRegion As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents lblRegDet As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents lblReg As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents ufteRegion As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblRegion As System.Windows.Forms.Label
    Friend WithEvents txtRegion As System.Windows.Forms.TextBox
#End Region
End Class
