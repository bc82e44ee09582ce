' Adjusts the reports form to the node selected in the tvReports tree, and styles and trims the
' ultragrdReports grid. wp_SetControl reads the selected node's Tag as a number and runs two
' independent Select Case blocks on it. The first enables or disables the date range, show, filter
' and search controls. The second picks the caption for lblCustomTitle. wp_SetGridInterface
' applies fixed Infragistics layout settings, and wp_HideGridColumn passes column hiding to one
' routine per edition, chosen by lg_Edition. Each method shows a wait cursor, reports any
' exception in a critical SalesTracker message box, and restores the arrow cursor after the Try
' block whether or not an error occurred.
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Page Interface Setup"

    Private Sub wp_SetControl()

        Me.Cursor = Cursors.WaitCursor

        Try

            ' The Tag is converted to Long implicitly. If no node is selected, a null reference
            ' error is raised; a non-numeric Tag raises a conversion error. Both go to the Catch
            ' below before any control has been changed, so the controls keep their previous
            ' state.
            Dim ln_SelectedTag As Long = tvReports.SelectedNode.Tag

            Select Case ln_SelectedTag
                ' For each listed tag the eight controls are disabled; the order of the values
                ' does not matter because Select Case only tests membership. For example, tag 1003
                ' lands here, while 1701 is not listed, falls to Case Else and enables them all.
                Case 0, _
                     10, _
                     1001, _
                     1002, _
                     1003, _
                     1004, _
                     1005, _
                     1006, _
                     100601, _
                     100602, _
                     1007, _
                     100701, _
                     100702, _
                     1008, _
                     11, _
                     1202, _
                     1104, _
                     1102, _
                     1203, _
                     12, _
                     13, _
                     15, _
                     1503, _
                     14, _
                     1402, _
                     16, _
                     1601

                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = False
                    tsbFilter.Enabled = False
                    btnSearch.Enabled = False


                ' Any unlisted tag enables the same eight controls, so moving from a listed node
                ' to any other node turns them back on.
                Case Else

                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    tsbFilter.Enabled = True
                    btnSearch.Enabled = True

            End Select

            ' Select Case runs the first Case that matches, so a value listed in more than one
            ' Case gets the earlier caption. A tag that matches no Case leaves the caption from
            ' the previous selection unchanged.
            Select Case ln_SelectedTag


                ' The literal 1701 is absent from the first list, so its node gets enabled date
                ' controls together with the Lead Date caption.
                Case e_TreeViewReportsHeaderInformation.LeadGenerationStatus, _
                     e_TreeViewReportsHeaderInformation.LeadInterimStatus, _
                     1701

                    lblCustomTitle.Text = "Lead Date"

                Case e_TreeViewReportsHeaderInformation.LeadReassign

                    lblCustomTitle.Text = "Re-Assign Date"

                Case e_TreeViewReportsHeaderInformation.LeadFollowup

                    lblCustomTitle.Text = "Follow Up Date"

                Case e_TreeViewReportsHeaderInformation.LeadAttachmentReassign

                    lblCustomTitle.Text = "Lead attachment Date"

                Case e_TreeViewReportsHeaderInformation.LeadFollowupExpanded

                    lblCustomTitle.Text = "Lead Follow Up Date"

                Case e_TreeViewReportsHeaderInformation.QuotationStatus, _
                     e_TreeViewReportsHeaderInformation.QuotationInterimStatus, _
                     e_TreeViewReportsHeaderInformation.QuotationRevision, _
                     e_TreeViewReportsHeaderInformation.QuotationReschedule

                    lblCustomTitle.Text = "Quotation Date"

                ' NotInterested and ExecptionalClosure set the same caption through separate
                ' Cases, so either one can be changed alone.
                Case e_TreeViewReportsHeaderInformation.NotInterested

                    lblCustomTitle.Text = "Lead Closure Date"

                Case e_TreeViewReportsHeaderInformation.ExecptionalClosure

                    lblCustomTitle.Text = "Lead Closure Date"

                Case e_TreeViewReportsHeaderInformation.WonPipeline, _
                     e_TreeViewReportsHeaderInformation.WonPipelineExpanded

                    lblCustomTitle.Text = "Lead Won Date"

                Case e_TreeViewReportsHeaderInformation.ClosedInfo

                    lblCustomTitle.Text = "Tentative Closure Date"

                ' These tags also disable the date controls above, so their caption is cleared,
                ' unless an earlier case matches them.
                Case 0, _
                     10, _
                     11, _
                     12, _
                     13, _
                     14, _
                     15, _
                     1503, _
                     1001, _
                     1002, _
                     1003, _
                     1004, _
                     1005, _
                     1006, _
                     100601, _
                     100602, _
                     1007, _
                     100701, _
                     100702, _
                     1008, _
                     1102, _
                     1104, _
                     1202, _
                     1203, _
                     1402, _
                     16, _
                     1601

                    lblCustomTitle.Text = ""

            End Select

        Catch ex As Exception
            ' Only ex.Message is shown and the exception is not rethrown, so control continues to
            ' the cursor reset below.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Applies a fixed look to the grid: flat fills with no gradients, light grey borders, a white
    ''' group-by area, bold 10 point headers, 9 point rows and a default column width of 150. It
    ''' reads no state, so calling it again just reapplies the same values.
    ''' </summary>
    Private Sub wp_SetGridInterface()

        Me.Cursor = Cursors.WaitCursor

        Try

            'set the grid preference
            ultragrdReports.DisplayLayout.Appearance.BorderColor = Color.Gainsboro
            ultragrdReports.DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None

            'setting the groupby box
            ultragrdReports.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
            ultragrdReports.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
            ultragrdReports.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver
            ultragrdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
            ' With the gradient style set to None, BackColor2 is cleared so the prompt is painted
            ' with the single white back color.
            ultragrdReports.DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Color.Empty
            ultragrdReports.DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultragrdReports.DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            'grid rows / cols hover color
            ultragrdReports.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
            'grid active color
            ultragrdReports.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)
            ' The active row and selected cells share the light tint also used for group-by rows.
            ' The active row gets black text, while other rows, headers and group-by rows use the
            ' 77, 77, 77 grey.
            ultragrdReports.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            ultragrdReports.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black
            'bordercolor
            ultragrdReports.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            ultragrdReports.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
            ultragrdReports.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
            ' Cell, row and group-by borders use the same 224, 224, 224 or Silver greys as the
            ' group-by box, giving a uniform grid outline together with the solid border styles
            ' above.
            ultragrdReports.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            'group by Row 
            ultragrdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            ultragrdReports.DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Color.Empty
            ultragrdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Default
            ' As with the group-by prompt, BackColor2 and the gradient alignment are reset and the
            ' gradient is turned off, so group-by rows show only the flat tint.
            ultragrdReports.DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultragrdReports.DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
            ultragrdReports.DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ''grid header format 
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            ultragrdReports.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ultragrdReports.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista
            'grid row format
            ultragrdReports.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            ultragrdReports.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
            ultragrdReports.DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            'set default width
            ultragrdReports.DisplayLayout.Override.DefaultColWidth = 150

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Hides grid columns according to the product edition by calling one of six edition routines.
    ''' An lg_Edition value outside these six Cases hides nothing and leaves every column visible.
    ''' </summary>
    Private Sub wp_HideGridColumn()

        Me.Cursor = Cursors.WaitCursor

        Try

            'check the controls and the available role of the logged in user
            Dim ls_SelectedTag As String = tvReports.SelectedNode.Tag

            Select Case lg_Edition

                Case enumEdition.Lite

                    wp_HideGridColumn_Lite()

                Case enumEdition.Basic

                    wp_HideGridColumn_Basic()

                Case enumEdition.Standard

                    wp_HideGridColumn_Standard()

                Case enumEdition.Professional

                    wp_HideGridColumn_Professional()

                Case enumEdition.Enterprise

                    wp_HideGridColumn_Enterprise()

                Case enumEdition.Premium

                    wp_HideGridColumn_Premium()


            End Select

        Catch ex As Exception
            ' Any exception that escapes the edition routine is caught here and shown. After that,
            ' the cursor is reset in the same way as in the other two methods.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

End Class
