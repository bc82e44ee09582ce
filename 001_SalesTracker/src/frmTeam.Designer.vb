<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmTeam
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents grdTeam As System.Windows.Forms.DataGridView
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents lblOwner As System.Windows.Forms.Label
    Friend WithEvents lblCreatedOn As System.Windows.Forms.Label
    Friend WithEvents lblRemarks As System.Windows.Forms.Label
    Friend WithEvents txtTeamName As System.Windows.Forms.TextBox
    Friend WithEvents txtRemarks As System.Windows.Forms.TextBox
    Friend WithEvents dtpCreatedOn As System.Windows.Forms.DateTimePicker
    Friend WithEvents cboOwner As System.Windows.Forms.ComboBox
    Friend WithEvents grdTeamMember As System.Windows.Forms.DataGridView
    Friend WithEvents btnDel As System.Windows.Forms.Button
    Friend WithEvents SearchBox As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblTeamName As System.Windows.Forms.Label
    Friend WithEvents txtSName As System.Windows.Forms.TextBox
    Friend WithEvents lblOwnerName As System.Windows.Forms.Label
    Friend WithEvents btnSearchAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents cboSOwnerName As System.Windows.Forms.ComboBox
    Friend WithEvents dtpSCreatedOn As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblScreatedon As System.Windows.Forms.Label
    Friend WithEvents errProvider As System.Windows.Forms.ErrorProvider
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents btnEmployeeRefresh As System.Windows.Forms.Button
    Friend WithEvents btnAddEmployee As System.Windows.Forms.Button
    Friend WithEvents tooltip As System.Windows.Forms.ToolTip
    Friend WithEvents utcTeam As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcGeneral As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcTeam As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnmnuTeam As System.Windows.Forms.Button
    Friend WithEvents cmsTeamMember As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblTeamGridLabel As System.Windows.Forms.Label
    Friend WithEvents cboType As System.Windows.Forms.ComboBox
    Friend WithEvents btnRefreshType As System.Windows.Forms.Button
    Friend WithEvents lblType As System.Windows.Forms.Label
    Friend WithEvents btnAddType As System.Windows.Forms.Button
    Friend WithEvents utpcTeamProducts As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcTeamBrands As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcTeamReportTitle As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnMnuProducts As System.Windows.Forms.Button
    Friend WithEvents grdProducts As System.Windows.Forms.DataGridView
    Friend WithEvents cmsTeamProducts As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiTeamProductAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTeamProductDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTeamProductEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkShowAllProducts As System.Windows.Forms.CheckBox
    Friend WithEvents lblProductDetails As System.Windows.Forms.Label
    Friend WithEvents chkShowAllBrands As System.Windows.Forms.CheckBox
    Friend WithEvents btnMnuBrand As System.Windows.Forms.Button
    Friend WithEvents lblBrandDetails As System.Windows.Forms.Label
    Friend WithEvents grdBrands As System.Windows.Forms.DataGridView
    Friend WithEvents cmsTeamBrands As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiTeamBrandAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTeamBrandEdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTeamBrandDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents chkControlPanel As System.Windows.Forms.CheckBox
    Friend WithEvents lblReportName As System.Windows.Forms.Label
    Friend WithEvents txtReportName As System.Windows.Forms.TextBox
    Friend WithEvents lblReportAddress As System.Windows.Forms.Label
    Friend WithEvents txtReportAddress As System.Windows.Forms.TextBox
    Friend WithEvents lblReportTaxNo As System.Windows.Forms.Label
    Friend WithEvents txtReportTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents lblReportContact As System.Windows.Forms.Label
    Friend WithEvents txtReportContact As System.Windows.Forms.TextBox
    Friend WithEvents cboSearchValue As System.Windows.Forms.ComboBox
    Friend WithEvents cboSearchCombo As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchCombo As System.Windows.Forms.Label
    Friend WithEvents txtSearchValue As System.Windows.Forms.TextBox
    Friend WithEvents cboSearchText As System.Windows.Forms.ComboBox
    Friend WithEvents lblSearchText As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsddbTeamOptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiTeamActivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiTeamDeactivate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnCopyFromCp As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblNotesCount As System.Windows.Forms.Label

#Region " Declarations "

    Private odt_TeamMembers As DataTable
    Private wl_TeamID As Long
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean
#End Region

End Class
