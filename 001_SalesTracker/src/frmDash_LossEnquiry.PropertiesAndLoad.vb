' Shows a loss enquiry dashboard form whose date range, selected range option, employee and team
' are handed in through untyped properties before the form loads. On load, the handler copies the
' stored range values into the combo box and date pickers. It then builds the dashboard tree,
' re-pins the first docked pane and selects the first child of the tree's first node. Any
' exception raised while loading is shown in a critical message box, and the remaining load steps
' are skipped.
Partial Public Class frmDash_LossEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private WithEvents ultraPieReasonChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraLossEnquiryChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraPieProductChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraPieProductValue As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' Like the other properties here, this is typed as Object; set it before the form is shown,
    ''' because Load reads the backing fields.
    ''' </summary>
    Public Property wlEmpID()
        Get
            wlEmpID = wl_EmpID
        End Get
        Set(ByVal Value)
            wl_EmpID = Value
        End Set
    End Property

    Public Property FromDate()
        Get
            FromDate = ls_FromDate
        End Get
        Set(ByVal value)
            ls_FromDate = value
        End Set
    End Property
    Public Property ToDate()
        Get
            ToDate = ls_ToDate
        End Get
        Set(ByVal value)
            ls_ToDate = value
        End Set
    End Property
    Public Property ComboIndex()
        Get
            ComboIndex = wl_SelectedIndex
        End Get
        Set(ByVal value)
            wl_SelectedIndex = value
        End Set
    End Property

    Public Property wlTeamID()
        Get
            wlTeamID = wl_TeamID
        End Get
        Set(ByVal Value)
            wl_TeamID = Value
        End Set
    End Property

    Private Sub frmDash_LossEnquiry_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wb_Flag = True

            ' Restores the caller's range; an index the combo box rejects or a value a date picker
            ' cannot take raises an exception that lands in the Catch below.
            cboDateRange.SelectedIndex = wl_SelectedIndex
            dtpFromDate.Value = ls_FromDate
            dtpToDate.Value = ls_ToDate

            ' The tree must be built before the steps below, which index Nodes(0).Nodes(0) and
            ' throw if no root node has a child.
            wp_CreateTreeViewDashBoard()

            'IF DASHBOARD IS UNPINNED THEN PIN IT AGAIN

            UltraDockManager1.ControlPanes(0).Pinned = True

            'CHANGE FOCUS TO TREEVIEWDASHBOARD
            treeviewDashBoard.Focus()

            'CHANGE SELECTED NODE TO FIRST NODE 
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)

        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

End Class
