Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    Friend WithEvents grdEmployee As System.Windows.Forms.DataGridView

#Region " Windows Form Ddesigner generated code "

    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents SearchBox As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblTypeName As System.Windows.Forms.Label
    Friend WithEvents txtSearchName As System.Windows.Forms.TextBox
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblTelephoneNo As System.Windows.Forms.Label
    Friend WithEvents lblMobileNo As System.Windows.Forms.Label
    Friend WithEvents lblEmail As System.Windows.Forms.Label
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents txtTelNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpLeavingDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtMobNo As System.Windows.Forms.TextBox
    Friend WithEvents dtpJoiningDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtEmail As System.Windows.Forms.TextBox
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents lblJoiningDate As System.Windows.Forms.Label
    Friend WithEvents lblLeavingDate As System.Windows.Forms.Label
    Friend WithEvents cboProfile As System.Windows.Forms.ComboBox
    Friend WithEvents lblProfile As System.Windows.Forms.Label
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtLogin As System.Windows.Forms.TextBox
    Friend WithEvents lblPwd As System.Windows.Forms.Label
    Friend WithEvents lblLoginid As System.Windows.Forms.Label
    Friend WithEvents btnDeleteEmployee As System.Windows.Forms.Button
    Friend WithEvents btnAddEmployee As System.Windows.Forms.Button
    Friend WithEvents btnDeleteTeam As System.Windows.Forms.Button
    Friend WithEvents btnAddTeam As System.Windows.Forms.Button
    Friend WithEvents grdAdhocTeam As System.Windows.Forms.DataGridView
    Friend WithEvents grdAdhocEmployee As System.Windows.Forms.DataGridView
    Friend WithEvents btnProfileRefresh As System.Windows.Forms.Button
    Friend WithEvents btnAddProfile As System.Windows.Forms.Button
    Friend WithEvents btnLeaveReasonRefresh As System.Windows.Forms.Button
    Friend WithEvents btnAddLeaveReason As System.Windows.Forms.Button
    Friend WithEvents cboLeaveReason As System.Windows.Forms.ComboBox
    Friend WithEvents lblLeavingReason As System.Windows.Forms.Label
    Friend WithEvents tooltipEmployee As System.Windows.Forms.ToolTip
    Friend WithEvents utcEmployee As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcGeneral As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcProjectList As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcTaskList As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblAdhocTeam As System.Windows.Forms.Label
    Friend WithEvents lblAdhocEmployee As System.Windows.Forms.Label
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsddbEmpOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiActivateUsers As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDeactivateUsers As System.Windows.Forms.ToolStripMenuItem
#End Region

End Class
