' Handles two display details on the product form: the search-close button's text turns firebrick
' while the pointer is over it and back to black when it leaves, and a label beside the notes box
' shows how many characters are typed against the box's limit.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win

Partial Public Class frmProduct
    Inherits System.Windows.Forms.Form

#Region "Button MouseHover"
    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        ' The wait cursor is set first, and the arrow is restored after the Try block, so the
        ' arrow comes back even when the colour change fails and the error box is shown.
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = System.Windows.Forms.Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = System.Windows.Forms.Cursors.Arrow
    End Sub
#End Region
#Region "TextBox Notes"
    Private Sub txtNotes_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtNotes.TextChanged
        Try
            ' For example, 12 characters typed with MaxLength 500 gives "12/500"; the & operator
            ' turns both numbers into text.
            lblNotesCount.Text = txtNotes.Text.Length & "/" & txtNotes.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region
End Class
