' Keeps small pieces of the customer form's display current: the search close button's text color,
' the team combo list, the contacts tab caption and a remarks character counter. Most handlers
' show a wait cursor while working and report any exception in a critical message box instead of
' letting it propagate.
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is reset after the Try block, so it returns to an arrow even when an error
        ' was caught.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnRefreshTeam_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnRefreshTeam.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Combo_Team()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_TotalCount()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The tab is found by its key; a grid with 3 rows gives the caption "Contacts (3)".
            utcCustomer.Tabs("CustomerContact").Text = "Contacts (" & grdCustomerContact.RowCount & ")"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub lblNotesCount_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles lblNotesCount.TextChanged
        Try
            ' Setting the label's own text from its TextChanged handler raises the event once
            ' more, and the unchanged value then ends the loop.
            lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.TextChanged
        Try
            ' For example, 12 typed characters with a MaxLength of 500 show as "12/500".
            lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
