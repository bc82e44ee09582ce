' Loads and saves a header note and a thank-you note for quotations, both stored in one settings
' row, and keeps a character-count label beside each text box. wp_Retrieve_Quotation reads both
' columns into the boxes, turning database nulls into empty text. The thank-you note button runs
' wp_Edit_Quotation, which writes both boxes back in one UPDATE. TextChanged handlers refresh the
' counts while typing, and each handler reports exceptions in a message box.
Imports Infragistics.Win.UltraWinGrid
Imports System.Threading.Thread
Imports Microsoft.Win32
Imports Microsoft.Office.Interop
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class frmCpNew
    Inherits System.Windows.Forms.Form

    Private Sub btnSystemCheck_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSystemCheck.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lo_Form As New frmSystemCheck
            ' Making ow_Main the MDI parent opens the form inside the main window; clearing
            ' lo_Form only drops the local reference, so the form stays open.
            lo_Form.MdiParent = ow_Main
            lo_Form.Show()
            lo_Form = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    
    Public Sub wp_Edit_Quotation()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_HeaderNote As String = txtHeaderNote.Text
            Dim ls_ThankYouNote As String = txtThankYouNote.Text

            'save note
            Dim ls_sq1 As String = " UPDATE SystemSettingsChild SET sscText1 = '" & Replace(ls_HeaderNote, "'", "''") & "',sscText2='" & Replace(ls_ThankYouNote, "'", "''") & "' WHERE sscID = " & 13
            clsDataStore.Access.UpdateStatement(ls_sq1)

            MsgBox("Quotation Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    
    Private Sub btnQuotationThankyouNote_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuotationThankyouNote.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_Edit_Quotation catches its own errors, so this Catch only sees failures outside
            ' that call.
            wp_Edit_Quotation()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    
    Private Sub wp_Retrieve_Quotation()
        Me.Cursor = Cursors.WaitCursor
        Dim dt As New DataTable
        Try
            Dim ls_sql As String = "SELECT sscText1, sscText2 FROM SystemSettingsChild WHERE sscID = " & 13
            dt = clsDataStore.Access.FillStatement(ls_sql)

            ' If the query returns no rows, Rows(0) throws and the Catch reports it; the boxes
            ' keep their earlier text and gs_Dialog is not set.
            If IsDBNull(dt.Rows(0).Item("sscText1")) Then
                Me.txtHeaderNote.Text = ""
            Else
                Me.txtHeaderNote.Text = dt.Rows(0).Item("sscText1")
            End If

            If IsDBNull(dt.Rows(0).Item("sscText2")) Then
                Me.txtThankYouNote.Text = ""
            Else
                Me.txtThankYouNote.Text = dt.Rows(0).Item("sscText2")
            End If

            ' Setting Text fires TextChanged only when the value changes, so the labels are filled
            ' here too, e.g. 12 characters with MaxLength 500 gives "12/500".
            Me.lblNotesCountHeader.Text = txtHeaderNote.Text.Length & "/" & txtHeaderNote.MaxLength
            Me.lblNotesCountThankYou.Text = txtThankYouNote.Text.Length & "/" & txtThankYouNote.MaxLength
            gs_Dialog = "Quotation"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    
    
    #Region "TextChanged"
    Private Sub txtHeaderNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtHeaderNote.TextChanged
        Try
            Me.lblNotesCountHeader.Text = Me.txtHeaderNote.Text.Length & "/" & Me.txtHeaderNote.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    
    Private Sub txtThankYouNote_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtThankYouNote.TextChanged
        Try
            Me.lblNotesCountThankYou.Text = Me.txtThankYouNote.Text.Length & "/" & Me.txtThankYouNote.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    #End Region
    
End Class
