' Declares the controls of a multi-page wizard form built on tab pages for employee, team,
' product, login details and report title. Each page has its own heading label, picture box,
' Infragistics group box and formatted text editor, plus its input text boxes. Most pages also
' carry Previous, Next and Skip buttons. Every control field is Friend WithEvents, so handlers
' attached with Handles clauses follow whatever instance the field holds. The form also holds one
' Transaction object and an employee DataTable, and it implements ITransaction.
Imports System.Net.Mail
Imports System.ComponentModel

Imports SalesTracker.clsDataStore.Access
Imports Infragistics.Win.UltraWinGrid

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Navigation buttons are declared in groups of Previous, Next and Skip per page. Because they
    ''' are WithEvents fields, assigning a new Button to one of them unhooks the Handles-clause
    ''' handlers from the old instance and hooks them to the new one.
    ''' </summary>
    Friend WithEvents btnNxtFollwup As System.Windows.Forms.Button
    Friend WithEvents btnPrevProduct As System.Windows.Forms.Button
    Friend WithEvents btnSkipRegion As System.Windows.Forms.Button
    Friend WithEvents tpProduct As System.Windows.Forms.TabPage
    Friend WithEvents lblPComment As System.Windows.Forms.Label
    Friend WithEvents ugbProduct As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbProduct As System.Windows.Forms.PictureBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents lblDetPro As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents lblProductH As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    ''' <summary>
    ''' Each page has one UltraFormattedTextEditor for its formatted text: ufteProduct, ufteTeam,
    ''' ufteEmp, ufteLoginDetails and, on the report title page, UltraFormattedTextEditor9.
    ''' </summary>
    Friend WithEvents ufteProduct As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblProduct As System.Windows.Forms.Label
    Friend WithEvents txtProduct As System.Windows.Forms.TextBox
    Friend WithEvents btnNxtRegion As System.Windows.Forms.Button
    Friend WithEvents btnPrevTeam As System.Windows.Forms.Button
    Friend WithEvents btnSkipProduct As System.Windows.Forms.Button
    Friend WithEvents tpTeam As System.Windows.Forms.TabPage
    ''' <summary>
    ''' WinForms radio buttons are mutually exclusive only with siblings in the same parent
    ''' container. Checking rbTeam clears rbNoteam only if both sit directly in one container.
    ''' </summary>
    Friend WithEvents rbTeam As System.Windows.Forms.RadioButton
    Friend WithEvents rbNoteam As System.Windows.Forms.RadioButton
    Friend WithEvents ugbTeam As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbTeam As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblDetailsT As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lblTeamH As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents ufteTeam As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblOwner As System.Windows.Forms.Label
    Friend WithEvents lblTeam As System.Windows.Forms.Label
    ''' <summary>
    ''' cboTM is the only ComboBox on the form. It sits among the team page controls, next to
    ''' lblOwner.
    ''' </summary>
    Friend WithEvents cboTM As System.Windows.Forms.ComboBox
    Friend WithEvents txtTeam As System.Windows.Forms.TextBox
    Friend WithEvents btnNxtProduct As System.Windows.Forms.Button
    Friend WithEvents btnPrevEmp As System.Windows.Forms.Button
    Friend WithEvents btnSkipTeam As System.Windows.Forms.Button
    Friend WithEvents tpEmployee As System.Windows.Forms.TabPage
    Friend WithEvents lblEcomment As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents pbEmp As System.Windows.Forms.PictureBox
    Friend WithEvents lblDet As System.Windows.Forms.Label
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblEmo As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents btnNextTeam As System.Windows.Forms.Button
    Friend WithEvents btnIntro As System.Windows.Forms.Button
    Friend WithEvents btnSkipEmp As System.Windows.Forms.Button
    Friend WithEvents ufteEmp As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents lblEmployee As System.Windows.Forms.Label
    Friend WithEvents txtEmployee As System.Windows.Forms.TextBox
    Friend WithEvents tpLoginDetails As System.Windows.Forms.TabPage
    Friend WithEvents ufteLoginDetails As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    ''' <summary>
    ''' txtReEnterPassword is a second entry box beside txtPassword. Any comparison between the two
    ''' is made by code reading both Text values.
    ''' </summary>
    Friend WithEvents txtReEnterPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents txtLoginName As System.Windows.Forms.TextBox
    Friend WithEvents Label63 As System.Windows.Forms.Label
    Friend WithEvents Button51 As System.Windows.Forms.Button
    Friend WithEvents lblHeadingBusiness As System.Windows.Forms.Label
    Friend WithEvents Button52 As System.Windows.Forms.Button
    Friend WithEvents pbBusiness As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The ErrorProvider shows an icon with a tooltip beside any control given a non-blank error
    ''' text through SetError. The icon stays until that control's error text is replaced.
    ''' </summary>
    Friend WithEvents epWizard As System.Windows.Forms.ErrorProvider
    Friend WithEvents tpReportTitle As System.Windows.Forms.TabPage
    Friend WithEvents lblTaxNo As System.Windows.Forms.Label
    Friend WithEvents lblContact As System.Windows.Forms.Label
    Friend WithEvents lblAddress As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    ''' <summary>
    ''' The report title page collects name, address, contact and tax number in four plain text
    ''' boxes, each paired with the label declared just above.
    ''' </summary>
    Friend WithEvents txtTaxNo As System.Windows.Forms.TextBox
    Friend WithEvents txtContact As System.Windows.Forms.TextBox
    Friend WithEvents txtAddress As System.Windows.Forms.TextBox
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents ugbReportTitle As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label64 As System.Windows.Forms.Label
    Friend WithEvents Label65 As System.Windows.Forms.Label
    Friend WithEvents Button53 As System.Windows.Forms.Button
    Friend WithEvents lblReportTitle As System.Windows.Forms.Label
    Friend WithEvents Button54 As System.Windows.Forms.Button
    Friend WithEvents UltraFormattedTextEditor9 As Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' The transaction Finish (wp_Add) saves every page in.
    ''' </summary>
    Private OTrans As New Transaction
    ''' <summary>
    ''' The field is declared without New, so it holds Nothing until it is assigned. Reading its
    ''' rows before then throws a NullReferenceException.
    ''' </summary>
    Private odt_Employee As DataTable

End Class
