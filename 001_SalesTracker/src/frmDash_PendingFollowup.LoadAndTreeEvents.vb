' Drives a sales dashboard form that shows pending follow-ups for one employee or one team, chosen
' from a tree view. Load builds the tree and selects its first child node, which raises
' AfterSelect while wb_Flag is set. That first pass fills the view using whichever of wl_EmpID or
' wl_TeamID is zero, then clears the flag so later selections read the id from the node tag. Every
' refill runs wp_Clear, a name fill, wp_Fill and wp_FillData in that order. Clicking an enquiry
' grid row reloads that enquiry, and each chart shows a centred notice when given invalid data.
Option Explicit On
Partial Public Class frmDash_PendingFollowup
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Declared WithEvents so the InvalidDataReceived handlers below can attach through Handles
    ''' clauses.
    ''' </summary>
    Private WithEvents ultraProdCountChart As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ultraProductValueChart As Infragistics.Win.UltraWinChart.UltraChart

#Region " Variable Declaration "

#Region "Properties "
    ''' <summary>
    ''' Declared without an As clause, so the property is typed Object; it reads and writes wl_EmpID
    ''' directly, the same field AfterSelect sets from a node tag.
    ''' </summary>
    Public Property wlEmpID()
        Get
            Return wl_EmpID
        End Get
        Set(ByVal value)
            wl_EmpID = value
        End Set
    End Property
    Public Property wlTeamID()
        Get
            Return wl_TeamID
        End Get
        Set(ByVal value)
            wl_TeamID = value
        End Set
    End Property
#End Region

    Private Sub frmDash_PendingFollowup_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            ' Must be set before the tree selection below, because that selection raises
            ' AfterSelect, which uses the flag to run its first-load branch once.
            wb_Flag = True
            wp_CreateTreeViewDashBoard()
            UltraDockManager1.ControlPanes.Item(0).Pinned = True
            treeviewDashBoard.Focus()
            ' Expects the tree to have at least one root with a child; otherwise the indexing
            ' throws and the message box reports it.
            treeviewDashBoard.SelectedNode = treeviewDashBoard.Nodes(0).Nodes(0)
            wp_FillEmployeeName()
            ' Appends to the existing label text, so the date follows whatever caption the label
            ' already holds.
            lblTillDate.Text = lblTillDate.Text & "  " & Format(Now, "dd-MMM-yyyy")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub grdEnquiry_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
        Try
            ' Stops on an empty grid, where there is no current row to read.
            If grdEnquiry.RowCount = 0 Then Exit Sub
            wp_Clear()
            ' Column 0 of the current row holds the enquiry id; CInt throws on a non-numeric
            ' value, which the Catch reports.
            wl_enqID = CInt(grdEnquiry.Item(0, grdEnquiry.CurrentRow.Index).Value)
            wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    
    Private Sub treeviewDashBoard_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles treeviewDashBoard.AfterSelect

        Me.Cursor = Cursors.WaitCursor

        ' Declared without a type, so it holds the raw node tag as Object.
        Dim ObjTag
        Try
            If wb_Flag Then


                ' On the first pass both checks run, so when both ids are zero the view is filled
                ' twice, first by employee and then by team.
                If wlTeamID = 0 Then
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    wp_FillData()
                End If

                If wl_EmpID = 0 Then
                    wp_Clear()
                    wp_FillTeamName()
                    wp_Fill()
                    wp_FillData()
                End If
                wb_Flag = False
            ElseIf wb_Flag = False Then
                ObjTag = e.Node.Tag
                ' A purely numeric tag marks an employee node; the team id is reset to zero so the
                ' view is treated as per employee.
                If IsNumeric(ObjTag) Then
                    wl_EmpID = e.Node.Tag
                    wl_TeamID = 0
                    wp_Clear()
                    wp_FillEmployeeName()
                    wp_Fill()
                    wp_FillData()
                Else
                    ' Drops the tag's first character, and if the rest is numeric it is taken as a
                    ' team id. A tag that fails both checks leaves the current view unchanged.
                    ObjTag = e.Node.Tag.ToString.Substring(1)
                    If IsNumeric(ObjTag) Then
                        wl_TeamID = ObjTag
                        wl_EmpID = 0
                        wp_Clear()
                        wp_FillTeamName()
                        wp_Fill()
                        wp_FillData()
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Sits after the Try so the cursor returns to normal even when a fill raised an error.
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub ultraLinePendingEnqChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraLinePendingEnqChart.InvalidDataReceived
        ' Replaces the chart's default invalid-data text with a centred grey notice; with best fit
        ' off, the 12 point bold font is kept as set. The other chart handlers below apply the
        ' same styling.
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraPieRegion_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraPieRegion.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraProdCountChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraProdCountChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraProductValueChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraProductValueChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

    Private Sub ultraSourceChart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ultraSourceChart.InvalidDataReceived
        e.Text = "Data Not Available."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub

#End Region


End Class
