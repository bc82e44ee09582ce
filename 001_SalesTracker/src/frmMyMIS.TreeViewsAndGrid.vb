' Drives the MIS report screen: a tree of report nodes (tvMIS), a grid of results (grdMIS), charts
' (ucMIS, ucLine) and a zoom dialog. Selecting a node, or clicking Show, runs one fixed pipeline:
' set custom title, query, style the grid, compute percentages, set titles. The styling and
' percentage steps read grdMIS's columns and DataSource, so they rely on running after wp_Query.
' The tree-building routines give each report node a Tag code, and btnZoom_Click hands that code
' plus odt_Table to frmMISZoom. Every handler catches its own exceptions and shows them in a
' message box instead of letting them escape.
Imports Infragistics.UltraChart.Shared.Events
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Core.Primitives
Imports Infragistics.Win
Imports Infragistics.UltraChart.Data

Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Handed to frmMISZoom as its pDataTable when the Zoom button is clicked.
    ''' </summary>
    Private odt_Table As DataTable
    ''' <summary>
    ''' Combined with lg_Edition = 5, decides whether wp_FillMyTV and wp_FillTeamTV add the
    ''' Attachment group.
    ''' </summary>
    Private wb_EnableAttachment As Boolean

    ''' <summary>
    ''' Same pipeline as tvMIS_AfterSelect, but first checks for no selection, because the button
    ''' can be clicked before any node is chosen.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If tvMIS.SelectedNode Is Nothing Then
                MsgBox("Please select the MIS report", vbExclamation, "SalesTracker")
            Else
                ' Nodes named "0" or "10" to "15" produce no report; any other name runs the full
                ' pipeline.
                Select Case tvMIS.SelectedNode.Name
                    Case "0", "10", "11", "12", "13", "14", "15"
                    Case Else
                        ' Order matters: wp_AddTableStyle and wp_CalculatePercentage index grid
                        ' columns 0 to 2 and read grdMIS.DataSource, so they follow wp_Query
                        ' rather than precede it.
                        wp_SetCustomTitle()
                        wp_Query()
                        wp_AddTableStyle()
                        wp_CalculatePercentage()
                        wp_SetTitle()
                        wp_SetFilterTitle()
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Since every exception is caught above, the cursor is reset on both the success and
        ' failure paths.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' No Nothing check here: AfterSelect fires after a node has become selected, so SelectedNode
    ''' is set.
    ''' </summary>
    Private Sub tvMIS_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvMIS.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case tvMIS.SelectedNode.Name
                Case "0", "10", "11", "12", "13", "14", "15"
                Case Else
                    wp_SetCustomTitle()
                    wp_Query()
                    wp_AddTableStyle()
                    wp_CalculatePercentage()
                    wp_SetTitle()
                    wp_SetFilterTitle()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Expects the bound grid to have at least three columns (label, amount, percentage); fewer
    ''' raise an index error, which is caught and shown.
    ''' </summary>
    Private Sub wp_AddTableStyle()
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case tvMIS.SelectedNode.Name
                Case "0", "10", "11", "12", "13", "14", "15"
                Case Else
                    ' Headers get 9pt bold Tahoma; column 0 is 180 wide and left-aligned, columns
                    ' 1 and 2 are 70 wide and centred.
                    grdMIS.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                    With grdMIS
                        .Columns(0).Width = 180
                        .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(0).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleLeft
                        .Columns(1).Width = 70
                        .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Columns(1).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter

                        .Columns(2).Width = 70
                        .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                        .Columns(2).HeaderCell.Style.Alignment = DataGridViewContentAlignment.MiddleCenter
                    End With
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Totals column 1 of the bound table, shows the total in txtCount and writes each row's share
    ''' of it into column 2. Example: counts 30 and 10 give a total of 40, so column 2 becomes 75
    ''' and 25. An empty table clears the chart and txtCount instead.
    ''' </summary>
    Private Sub wp_CalculatePercentage()
        Me.Cursor = Cursors.WaitCursor
        Dim i As Double
        Dim dt As New DataTable
        Dim dr_Row As DataGridViewRow
        Try
            Select Case tvMIS.SelectedNode.Name
                Case "0", "10", "11", "12", "13", "14", "15"
                Case Else
                    ' CType replaces the fresh DataTable with the grid's source; if DataSource is
                    ' not a DataTable the cast throws, and if it is Nothing the Rows access below
                    ' throws, both caught.
                    dt = CType(grdMIS.DataSource, DataTable)
                    If dt.Rows.Count <> 0 Then
                        ' Node "1005" is summed over the Value column and the total rounded to 2
                        ' places; every other node sums Count and shows the total unrounded.
                        If tvMIS.SelectedNode.Name = "1005" Then
                            ' Compute returns an Object, converted implicitly to the Double i,
                            ' which is then the divisor for every row.
                            i = dt.Compute("SUM(Value)", "")
                            txtCount.Text = Math.Round(i, 2)
                        Else
                            i = dt.Compute("SUM(Count)", "")
                            txtCount.Text = i
                        End If
                        ' Percentages are written through the grid's rows, not the DataTable,
                        ' rounded to 2 decimal places.
                        For Each dr_Row In grdMIS.Rows
                            dr_Row.Cells(2).Value = Math.Round((dr_Row.Cells(1).Value / i) * 100, 2)
                        Next
                    Else
                        ' With no rows the percentage loop is skipped entirely; the chart is
                        ' unbound and given the empty-chart text.
                        ucMIS.DataSource = Nothing
                        ucMIS.EmptyChartText = "Data not available"
                        txtCount.Text = ""
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Replaces the chart's default invalid-data message with a centred, dark-grey "No Data."
    ''' label.
    ''' </summary>
    Private Sub ucMIS_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMIS.InvalidDataReceived
        Try
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best-fit keeps the 12pt bold font from being resized by the chart.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Same label as ucMIS_InvalidDataReceived, for the line chart, but without a Try block, so an
    ''' error here is not shown in a message box by this handler.
    ''' </summary>
    Private Sub ucLine_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucLine.InvalidDataReceived
        e.Text = "No Data."
        e.LabelStyle.FontColor = Color.DarkGray
        e.LabelStyle.HorizontalAlign = StringAlignment.Center
        e.LabelStyle.VerticalAlign = StringAlignment.Center
        e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
        e.LabelStyle.FontSizeBestFit = False
    End Sub
    Private Sub cboTeam_SelectionChangeCommitted(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Double-clicking the tree does nothing here; the selection change itself already runs the
    ''' report via AfterSelect.
    ''' </summary>
    Private Sub tvMIS_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tvMIS.DoubleClick
    End Sub

    ''' <summary>
    ''' Opens the zoom dialog for the selected node's Tag. With no selection the Tag access throws
    ''' and the error is shown.
    ''' </summary>
    Private Sub btnZoom_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnZoom.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Tag As String
            ls_Tag = CStr(tvMIS.SelectedNode.Tag)
            ' Only the tag "M0" (the My MIS root) is excluded; every other tag, including the
            ' empty tag of group nodes, is passed to the dialog.
            If ls_Tag <> "M0" Then
                ' Using disposes the dialog once ShowDialog returns.
                Using frm As New frmMISZoom
                    frm.pDataTable = Me.odt_Table
                    frm.LoadByTag = ls_Tag
                    frm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds a flat tree: a "My MIS" root tagged "M0" with eight report children tagged "M1" to
    ''' "M8".
    ''' </summary>
    Private Sub wp_FillMyTreeview()
        ' The message is shown on every call, before any node is added.
        MsgBox(BasCommon.gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
        Try
            Dim stnMIS, ln1, ln2, stn2, stn3, stn4, stn6, stn7, stn8 As TreeNode
            ' The string given to Nodes.Add becomes the node's Text, which the next line replaces;
            ' the Tag carries the report code that btnZoom_Click forwards.
            stnMIS = tvMIS.Nodes.Add("MyMIS")
            stnMIS.Text = "My MIS"
            stnMIS.Tag = "M0"

            ln1 = stnMIS.Nodes.Add("MySOE")
            ln1.Text = "Source Of Enquiry"
            ln1.Tag = "M1"

            ln2 = stnMIS.Nodes.Add("MyRWE")
            ln2.Text = "Region Wise Enquiry"
            ln2.Tag = "M2"

            stn2 = stnMIS.Nodes.Add("MyERCount")
            stn2.Text = "Enquiry Received (Count)"
            stn2.Tag = "M3"

            stn3 = stnMIS.Nodes.Add("MyERValue")
            stn3.Text = "Enquiry Received (Value)"
            stn3.Tag = "M4"

            stn4 = stnMIS.Nodes.Add("MyFwpType")
            stn4.Text = "Followup Type"
            stn4.Tag = "M5"

            stn6 = stnMIS.Nodes.Add("MyDocType")
            stn6.Text = "Document Type"
            stn6.Tag = "M6"

            stn7 = stnMIS.Nodes.Add("MyProWiseCount")
            stn7.Text = "Product Wise (Count)"
            stn7.Tag = "M7"

            stn8 = stnMIS.Nodes.Add("MyProWiseValue")
            stn8.Text = "Product Wise (Value)"
            stn8.Tag = "M8"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Same flat layout as wp_FillMyTreeview, under an "Organization MIS" root, with tags "O0" to
    ''' "O8".
    ''' </summary>
    Private Sub wp_FillOrgTreeview()
        MsgBox(BasCommon.gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
        Try
            Dim stnMIS, ln1, ln2, stn2, stn3, stn4, stn6, stn7, stn8 As TreeNode
            stnMIS = tvMIS.Nodes.Add("OrgMIS")
            stnMIS.Text = "Organization MIS"
            stnMIS.Tag = "O0"

            ln1 = stnMIS.Nodes.Add("OrgSOE")
            ln1.Text = "Source Of Enquiry"
            ln1.Tag = "O1"

            ln2 = stnMIS.Nodes.Add("OrgRWE")
            ln2.Text = "Region Wise Enquiry"
            ln2.Tag = "O2"

            stn2 = stnMIS.Nodes.Add("OrgERCount")
            stn2.Text = "Enquiry Received (Count)"
            stn2.Tag = "O3"

            stn3 = stnMIS.Nodes.Add("OrgERValue")
            stn3.Text = "Enquiry Received (Value)"
            stn3.Tag = "O4"

            stn4 = stnMIS.Nodes.Add("OrgFwpType")
            stn4.Text = "Followup Type"
            stn4.Tag = "O5"

            stn6 = stnMIS.Nodes.Add("OrgDocType")
            stn6.Text = "Document Type"
            stn6.Tag = "O6"

            stn7 = stnMIS.Nodes.Add("OrgProWiseCount")
            stn7.Text = "Product Wise (Count)"
            stn7.Tag = "O7"

            stn8 = stnMIS.Nodes.Add("OrgProWiseValue")
            stn8.Text = "Product Wise (Value)"
            stn8.Tag = "O8"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Same flat layout again under a "Team MIS" root, with tags "T0" to "T8".
    ''' </summary>
    Private Sub wp_FillTeamTreeview()
        MsgBox(BasCommon.gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
        Try
            Dim stnMIS, ln1, ln2, stn2, stn3, stn4, stn6, stn7, stn8 As TreeNode
            stnMIS = tvMIS.Nodes.Add("TeamMIS")
            stnMIS.Text = "Team MIS"
            stnMIS.Tag = "T0"

            ln1 = stnMIS.Nodes.Add("TeamSOE")
            ln1.Text = "Source Of Enquiry"
            ln1.Tag = "T1"

            ln2 = stnMIS.Nodes.Add("TeamRWE")
            ln2.Text = "Region Wise Enquiry"
            ln2.Tag = "T2"

            stn2 = stnMIS.Nodes.Add("TeamERCount")
            stn2.Text = "Enquiry Received (Count)"
            stn2.Tag = "T3"

            stn3 = stnMIS.Nodes.Add("TeamERValue")
            stn3.Text = "Enquiry Received (Value)"
            stn3.Tag = "T4"

            stn4 = stnMIS.Nodes.Add("TeamFwpType")
            stn4.Text = "Followup Type"
            stn4.Tag = "T5"

            stn6 = stnMIS.Nodes.Add("TeamDocType")
            stn6.Text = "Document Type"
            stn6.Tag = "T6"

            stn7 = stnMIS.Nodes.Add("TeamProWiseCount")
            stn7.Text = "Product Wise (Count)"
            stn7.Tag = "T7"

            stn8 = stnMIS.Nodes.Add("TeamProWiseValue")
            stn8.Text = "Product Wise (Value)"
            stn8.Tag = "T8"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Sets only the grid header font, the same font wp_AddTableStyle applies before sizing
    ''' columns.
    ''' </summary>
    Private Sub wp_SetGirdInterface()
        Me.Cursor = Cursors.WaitCursor
        Try
            grdMIS.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Gives the form and the tsMIS strip the shared background colour from BasCommon.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            tsMIS.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds a grouped tree under a bold "My MIS" root: Lead (tags M1, M2, M9, M7, M8), Followup
    ''' (M5), Closure (M100 to M103) and, when enabled, Attachment (M6). Group nodes carry an empty
    ''' Tag, so they hold no report code of their own.
    ''' </summary>
    Private Sub wp_FillMyTV()
        MsgBox(BasCommon.gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
        Try
            Dim stnMIS, ln1, ln2, ln3, ln4, ln7, ln8, stn1, stn2, stn4 As TreeNode
            stnMIS = tvMIS.Nodes.Add("MyMIS")
            stnMIS.Text = "My MIS"
            stnMIS.Tag = "M0"
            stnMIS.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            stn1 = stnMIS.Nodes.Add("Enquiry")
            stn1.Text = "Lead"
            stn1.Tag = ""
            stn1.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ln1 = stn1.Nodes.Add("MySOE")
            ln1.Text = "Source Wise"
            ln1.Tag = "M1"

            ln2 = stn1.Nodes.Add("MyRWE")
            ln2.Text = "Region Wise"
            ln2.Tag = "M2"

            ln3 = stn1.Nodes.Add("MyCTW")
            ln3.Text = "Customer Type Wise"
            ln3.Tag = "M9"

            ln7 = stn1.Nodes.Add("MyProWiseCount")
            ln7.Text = "Product Wise (Count)"
            ln7.Tag = "M7"

            ln8 = stn1.Nodes.Add("MyProWiseValue")
            ln8.Text = "Product Wise (Value)"
            ln8.Tag = "M8"

            stn2 = stnMIS.Nodes.Add("Followup")
            stn2.Text = "Followup"
            stn2.Tag = ""
            stn2.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ln4 = stn2.Nodes.Add("MyFwpType")
            ln4.Text = "Type Wise"
            ln4.Tag = "M5"

            stn4 = stnMIS.Nodes.Add("Closure")
            stn4.Text = "Closure"
            stn4.Tag = ""
            stn4.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ln209, ln210, ln211, ln212 As TreeNode
            ln209 = stn4.Nodes.Add("All")
            ln209.Text = "All"
            ln209.Tag = "M100"

            ln210 = stn4.Nodes.Add("Booked")
            ' The node added as "Booked" is displayed as "Won"; its code is "M101".
            ln210.Text = "Won"
            ln210.Tag = "M101"

            ln211 = stn4.Nodes.Add("Lost")
            ln211.Text = "Lost"
            ln211.Tag = "M102"

            ln212 = stn4.Nodes.Add("Cancel")
            ln212.Text = "Cancel"
            ln212.Tag = "M103"

            ' The Attachment group appears only when lg_Edition is 5 and wb_EnableAttachment is
            ' True; otherwise the tree ends at Closure.
            If lg_Edition = 5 Then
                If wb_EnableAttachment = True Then
                    Dim stnDoc, ln6 As TreeNode
                    stnDoc = stnMIS.Nodes.Add("Attachment")
                    stnDoc.Text = "Attachment"
                    stnDoc.Tag = ""
                    stnDoc.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

                    ln6 = stnDoc.Nodes.Add("MyDocType")
                    ln6.Text = "Type Wise"
                    ln6.Tag = "M6"
                End If
            End If

            ' Expands the first root in tvMIS, which is the one just added only if the tree was
            ' empty before this call.
            tvMIS.Nodes.Item(0).ExpandAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Same grouped layout as wp_FillMyTV under a "Team MIS" root, using T-prefixed tags (T1, T2,
    ''' T9, T7, T8, T5, T100 to T103, T6).
    ''' </summary>
    Private Sub wp_FillTeamTV()
        MsgBox(BasCommon.gs_DeleteProcdureMSG, MsgBoxStyle.Critical, "SalesTracker")
        Try
            Dim stnMIS, ln1, ln2, ln3, ln4, ln7, ln8, stn1, stn2, stn4 As TreeNode
            stnMIS = tvMIS.Nodes.Add("TeamMIS")
            stnMIS.Text = "Team MIS"
            stnMIS.Tag = "T0"
            stnMIS.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            stn1 = stnMIS.Nodes.Add("Enquiry")
            stn1.Text = "Lead"
            stn1.Tag = ""
            stn1.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ln1 = stn1.Nodes.Add("TeamSOE")
            ln1.Text = "Source Wise"
            ln1.Tag = "T1"

            ln2 = stn1.Nodes.Add("TeamRWE")
            ln2.Text = "Region Wise"
            ln2.Tag = "T2"

            ' The "MyCTW" text passed here is replaced by the next line, so this node shows
            ' "Customer Type Wise" and carries tag "T9".
            ln3 = stn1.Nodes.Add("MyCTW")
            ln3.Text = "Customer Type Wise"
            ln3.Tag = "T9"

            ln7 = stn1.Nodes.Add("TeamProWiseCount")
            ln7.Text = "Product Wise (Count)"
            ln7.Tag = "T7"

            ln8 = stn1.Nodes.Add("TeamProWiseValue")
            ln8.Text = "Product Wise (Value)"
            ln8.Tag = "T8"

            stn2 = stnMIS.Nodes.Add("Followup")
            stn2.Text = "Followup"
            stn2.Tag = ""
            stn2.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ln4 = stn2.Nodes.Add("TeamFwpType")
            ln4.Text = "Type Wise"
            ln4.Tag = "T5"

            stn4 = stnMIS.Nodes.Add("Closure")
            stn4.Text = "Closure"
            stn4.Tag = ""
            stn4.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ln209, ln210, ln211, ln212 As TreeNode
            ln209 = stn4.Nodes.Add("All")
            ln209.Text = "All"
            ln209.Tag = "T100"

            ln210 = stn4.Nodes.Add("Booked")
            ln210.Text = "Won"
            ln210.Tag = "T101"

            ln211 = stn4.Nodes.Add("Lost")
            ln211.Text = "Lost"
            ln211.Tag = "T102"

            ln212 = stn4.Nodes.Add("Cancel")
            ln212.Text = "Cancel"
            ln212.Tag = "T103"

            If lg_Edition = 5 Then
                If wb_EnableAttachment = True Then
                    Dim stnDoc, ln6 As TreeNode
                    stnDoc = stnMIS.Nodes.Add("Attachment")
                    stnDoc.Text = "Attachment"
                    stnDoc.Tag = ""
                    stnDoc.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

                    ln6 = stnDoc.Nodes.Add("TeamDocType")
                    ln6.Text = "Type Wise"
                    ln6.Tag = "T6"
                End If
            End If

            ' Nodes.Item(0) is the first root; if a My MIS tree was added before this one, that
            ' root is expanded rather than Team MIS.
            tvMIS.Nodes.Item(0).ExpandAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

End Class
