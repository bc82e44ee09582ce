' Shows a cancelled-enquiry dashboard for one employee or one team. The caller first sets the date
' range, the combo index and an employee or team ID through the properties. Load copies these into
' the controls, builds the dashboard tree and selects its first child node, which raises
' AfterSelect. On that first pass, wb_Flag is set, so the view is chosen by which passed-in ID is
' zero. After that, the flag is cleared and each node's Tag chooses the employee or team to load.
Partial Public Class frmDash_CancelEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private WithEvents ultraPieReasonChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraCancelEnquiryChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraPieProductChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraPieProductValue As Infragistics.Win.UltraWinChart.UltraChart

#Region "Variable Declaration"

#End Region

#Region "Public Properties"

    Public Property wlEmpID() As Object
        Get
            Return wl_EmpID
        End Get
        Set(ByVal value As Object)
            wl_EmpID = value
        End Set
    End Property

    Public Property FromDate() As Object
        Get
            Return ls_FromDate
        End Get
        Set(ByVal value As Object)
            ls_FromDate = value
        End Set
    End Property

    Public Property ToDate() As Object
        Get
            Return ls_ToDate
        End Get
        Set(ByVal value As Object)
            ls_ToDate = value
        End Set
    End Property

    Public Property wlTeamID() As Object
        Get
            Return wl_TeamID
        End Get
        Set(ByVal value As Object)
            wl_TeamID = value
        End Set
    End Property

    Public Property ComboIndex() As Object
        Get
            Return wl_SelectedIndex
        End Get
        Set(ByVal value As Object)
            wl_SelectedIndex = value
        End Set
    End Property

#End Region

    Private Sub frmDash_CancelEnquiry_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Set so that the AfterSelect raised by the SelectedNode assignment below uses the
            ' property IDs rather than the node's Tag.
            wb_Flag = True
            Me.cboDateRange.SelectedIndex = wl_SelectedIndex
            Me.dtpFromDate.Value = ls_FromDate
            Me.dtpToDate.Value = ls_ToDate

            wp_CreateTreeViewDashBoard()
            UltraDockManager1.ControlPanes(0).Pinned = True
            treeviewDashBoard.Focus()
            ' This assignment raises AfterSelect; if the tree has no first child node the indexer
            ' throws and the Catch shows the message.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            If wb_Flag Then
                ' A zero team ID means an employee was passed in; if both IDs are zero both blocks
                ' run and the team view is drawn last.
                If Me.wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                End If
                If Me.wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
                wb_Flag = False
            Else
                If wb_Flag = False Then
                    Dim tag = e.Node.Tag
                    If IsNumeric(tag) Then
                        ' A numeric Tag such as 17 loads employee 17, then the team ID is zeroed
                        ' so the next selection is unambiguous.
                        wl_EmpID = e.Node.Tag
                        wp_Clear()
                        wp_FillEmployeeName()
                        wp_Fill()
                        wl_TeamID = 0
                    Else
                        ' Non-numeric tags are read after their first character, so a Tag of X5
                        ' yields team 5; an empty Tag yields nothing numeric and is ignored, while
                        ' a Nothing Tag throws and is caught.
                        tag = e.Node.Tag.ToString.Substring(1)
                        If IsNumeric(tag) Then
                            wl_TeamID = CType(tag, Long)
                            wp_Clear()
                            wp_FillTeamName()
                            wp_FillTeamData()
                            wl_EmpID = 0
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' Outside the Try, so the cursor is restored after a reported error too.
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
