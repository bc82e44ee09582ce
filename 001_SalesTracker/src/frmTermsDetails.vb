' Edits a single terms-and-conditions entry held in a DataTable that the caller hands in through
' Terms, with staticID choosing between adding a new row and changing an existing one. On load, a
' positive staticID pulls that row's text into the text box. Pressing OK or Ctrl+O validates the
' text and then either appends a row or updates the found row, marks it IsDirty and closes.
' Nothing is saved elsewhere: changes exist only in the shared table the caller keeps.
Option Explicit On
Imports Microsoft.VisualBasic
Public Class frmTermsDetails
    Implements ITransaction

#Region " varibales & Properties "

    ''' <summary>
    ''' Key of the row being edited; 0 means a new entry, and any other value sends OK down the edit
    ''' path.
    ''' </summary>
    Private wl_tdStaticID As Long
    ''' <summary>
    ''' Shared with the caller, so rows added or changed here are visible to it after the form
    ''' closes; it needs tdTerms and IsDirty columns and a primary key for Rows.Find.
    ''' </summary>
    Private wodt_TermsDeatils As DataTable

    Public Property staticID() As Long
        Get
            Return wl_tdStaticID
        End Get
        Set(ByVal value As Long)
            wl_tdStaticID = value
        End Set
    End Property

    Public Property Terms() As DataTable
        Get
            Return wodt_TermsDeatils
        End Get
        Set(ByVal value As DataTable)
            wodt_TermsDeatils = value
        End Set
    End Property

#End Region
#Region " Form Events "

    Private Sub frmTermsDetails_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim ll_msgBox As Long
            ' Escape only closes after the user confirms with Yes.
            If (e.KeyValue = Keys.Escape) Then
                ll_msgBox = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If (ll_msgBox = vbYes) Then
                    wp_Close()
                End If
            End If
            If (e.Control) Then
                ' KeyData holds all modifiers, so Ctrl+O matches but Ctrl+Shift+O falls to Case
                ' Else.
                Select Case e.KeyData
                    Case Keys.O Or Keys.Control
                        ' Ctrl+O does nothing when the OK button is disabled or hidden.
                        If ((Me.btnOk.Enabled) And (Me.btnOk.Visible)) Then wp_Ok()
                    Case Else
                        ' do nothing
                End Select
            End If
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmTermsDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.wp_Fill()
            ' Only a positive id loads existing text; 0 leaves the box empty for a new entry.
            If (wl_tdStaticID > 0) Then Me.wp_Retrieve()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region
    ''' <summary>
    ''' Checks is all required fields are completed, correct as well as suiting current reocrd information
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        ' If an exception is caught, the function falls through and returns False, the Boolean
        ' default.
        Try
            If (txtTermsCondition.Text = "") Then
                ' missing Terms
                wf_Isvalid = False
                Me.errProvider.SetError(txtTermsCondition, "Please enter Terms and Conditions.")
                txtTermsCondition.Focus()
                Return False
            Else
                ' Clears any earlier error icon once the text is non-empty.
                Me.errProvider.SetError(txtTermsCondition, "")
                Return True
            End If
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function

    ''' <summary>
    ''' add terms record in a table
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim dr As DataRow = wodt_TermsDeatils.NewRow()
        Try
            dr("tdTerms") = Me.txtTermsCondition.Text
            ' IsDirty flags the row as changed for whoever consumes the table.
            dr("IsDirty") = True
            wodt_TermsDeatils.Rows.Add(dr)
            ' Resetting staticID to 0 here means a reopened or reused form starts in add mode.
            Me.wp_Clear()
            Me.wp_Fill()
            Me.Close()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "wp_Add()")
        Finally
            dr = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            txtTermsCondition.Text = ""
            errProvider.SetError(txtTermsCondition, "")
            wl_tdStaticID = 0
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "wp_Add()")
        End Try
    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    ''' <summary>
    ''' Edit terms record in a table
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Try

            Dim dr As DataRow
            ' With no row matching the id, IndexOf yields -1 and the indexer below throws, which
            ' ends in the catch with the table unchanged.
            dr = wodt_TermsDeatils.Rows.Find(wl_tdStaticID)
            Dim ind As Long = wodt_TermsDeatils.Rows.IndexOf(dr)
            wodt_TermsDeatils.Rows(CInt(ind))("tdTerms") = txtTermsCondition.Text
            wodt_TermsDeatils.Rows(CInt(ind))("IsDirty") = True
            wp_Clear()
            wp_Fill()
            Me.Close()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "wp_Edit()")
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub

    ''' <summary>
    ''' Retrieve record for editing
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim datarw As DataRow
            datarw = wodt_TermsDeatils.Rows.Find(wl_tdStaticID)
            ' A DBNull in tdTerms makes CStr throw, leaving the box empty after the message.
            Me.txtTermsCondition.Text = CStr(datarw("tdTerms"))
            datarw = Nothing
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Placed after the Try so the cursor is restored even when retrieval fails.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Ok()
        Try
            If (wf_Isvalid()) Then
                ' Routes on the id alone: 0 adds, while any other value, even a negative one that
                ' Load did not retrieve, edits.
                If wl_tdStaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            End If
        Catch exc As Exception
            ' Unlike the other handlers, this shows the message with "SalesTracker" appended to
            ' the text instead of as the title.
            MsgBox(exc.Message & "SalesTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_New()
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_New()
        Try
            Me.txtTermsCondition.Text = ""
            Me.errProvider.SetError(Me.txtTermsCondition, "")
            ' Switches the form back to add mode without closing it.
            wl_tdStaticID = 0
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub txtTermsCondition_TextChanged(sender As Object, e As EventArgs) Handles txtTermsCondition.TextChanged
        Try
            ' Shows typed length against the limit, e.g. 12 characters with MaxLength 500 displays
            ' "12/500".
            Me.lblNotesCount.Text = CStr(Me.txtTermsCondition.Text.Length) & "/" & CStr(Me.txtTermsCondition.MaxLength)
        Catch exc As Exception
            MsgBox(exc.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
