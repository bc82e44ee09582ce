' A dashboard form that the caller configures through the employee, team, date and combo-index
' properties before showing it. On load, the dates and range go into the pickers, the dashboard
' tree is built and its first child node is selected. That selection fires AfterSelect while
' wb_Flag is still True, so the preset employee or team IDs decide which data loads. Later
' selections read the clicked node's Tag to switch between employee and team views.
Partial Public Class frmDash_BookedEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private WithEvents ultraPieReasonChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraPieProductChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraPieProductValue As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraBookEnquiryChart As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' These properties must be set before Load runs, because Load copies them into the controls
    ''' and the first AfterSelect reads the IDs.
    ''' </summary>
    Public Property wlEmpID() As Object
        Get
            Return wl_EmpID
        End Get
        Set(ByVal Value)
            wl_EmpID = Value
        End Set
    End Property

    Public Property FromDate() As Object
        Get
            Return ls_FromDate
        End Get
        Set(ByVal Value)
            ls_FromDate = Value
        End Set
    End Property


    Public Property ToDate() As Object
        Get
            Return ls_ToDate
        End Get
        Set(ByVal Value)
            ls_ToDate = Value
        End Set
    End Property

    Public Property wlTeamID() As Object
        Get
            Return wl_TeamID
        End Get
        Set(ByVal Value)
            wl_TeamID = Value
        End Set
    End Property

    Public Property ComboIndex() As Object
        Get
            Return wl_SelectedIndex
        End Get
        Set(value As Object)
            wl_SelectedIndex = value
        End Set
    End Property

    Private Sub frmDash_BookedEnquiry_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            ' Marks the next tree selection as the initial one, so AfterSelect uses the preset IDs
            ' instead of a node Tag.
            wb_Flag = True

            dtpFromDate.Value = ls_FromDate
            dtpToDate.Value = ls_ToDate
            cboDateRange.SelectedIndex = wl_SelectedIndex

            wp_CreateTreeViewDashBoard()

            UltraDockManager1.ControlPanes(0).Pinned = True
            treeviewDashBoard.Focus()
            ' Assigning SelectedNode raises AfterSelect. A tree without a root that has a child
            ' throws here, and the error goes to the message box.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect
        Cursor = Cursors.WaitCursor
        Dim lo_Value As Object
        Try

            ' The first pass tests both IDs independently, so when both are 0 both blocks run and
            ' the team view is filled last.
            If wb_Flag = True Then
                wb_Flag = False
                If wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                End If

                If wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_FillTeamData()
                End If
            ElseIf wb_Flag = False Then

                lo_Value = e.Node.Tag

                ' A numeric Tag such as 12 selects employee 12. A Tag such as "x5" becomes "5"
                ' after dropping its first character and selects team 5. Any other Tag leaves the
                ' view unchanged.
                If IsNumeric(lo_Value) = True Then
                    wl_EmpID = e.Node.Tag
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    wl_TeamID = 0
                Else
                    lo_Value = e.Node.Tag.ToString.Substring(1)
                    If IsNumeric(lo_Value) = True Then
                        wl_TeamID = lo_Value
                        wp_Clear()
                        wp_FillTeamName()
                        wp_FillTeamData()
                        wl_EmpID = 0
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after the Try block, so it returns to an arrow even when an error
        ' was shown.
        Cursor = Cursors.Arrow
    End Sub

End Class
