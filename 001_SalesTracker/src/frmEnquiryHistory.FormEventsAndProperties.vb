' Lifecycle, keyboard and click handling for the enquiry history form. CallingFrm records which
' kind of list opened the form: the resize handler turns it into the window title, and the Closing
' handler uses it to pick which shared form reference to clear. Load runs a fixed sequence of
' setup helpers, and extra team data is loaded only for edition 5. Grid clicks copy the selected
' enquiry's id into wl_enqID, then clear and refill the detail controls. The remaining handlers
' check guard conditions and pass the work to wp_ helpers.
Imports System
Imports System.Data.Odbc
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports System.IO
Imports Infragistics.Win.UltraWinToolbars
Imports CrystalDecisions.CrystalReports.Engine

Partial Public Class frmEnquiryHistory
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Backed by ls_callingfrm. Only "My", "Adhoc", "Team" and "Organization" are matched by the
    ''' title and closing logic; any other value gives an empty title, and on close only
    ''' ObjFrmEnquiryHistory is cleared.
    ''' </summary>
    Public Property CallingFrm() As String
        Set(ByVal value As String)
            ls_callingfrm = value
        End Set
        Get
            Return ls_callingfrm
        End Get
    End Property
    ''' <summary>
    ''' The pRt properties do nothing but read and write their matching ws_rt fields, with no
    ''' checks.
    ''' </summary>
    Private Property pRtName() As String
        Get
            Return ws_rtName
        End Get
        Set(ByVal value As String)
            ws_rtName = value
        End Set
    End Property

    Private Property pRtAddress() As String
        Get
            Return ws_rtAddress
        End Get
        Set(ByVal value As String)
            ws_rtAddress = value
        End Set
    End Property

    Private Property pRtContact() As String
        Get
            Return ws_rtContact
        End Get
        Set(ByVal value As String)
            ws_rtContact = value
        End Set
    End Property

    Private Property pRtTaxNo() As String
        Get
            Return ws_rtTaxNo
        End Get
        Set(ByVal value As String)
            ws_rtTaxNo = value
        End Set
    End Property

    ''' <summary>
    ''' Runs on every client-area resize, so the title is rebuilt each time. The cursor is reset
    ''' after the Try block, so it returns to the arrow even when an error message has been shown.
    ''' </summary>
    Private Sub frmEnquiryHistory_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_FooterText As String = ""
            Select Case CallingFrm
                Case "My"
                    ls_FooterText = "My Lead History"
                Case "Adhoc"
                    ls_FooterText = "Adhoc Lead History"
                Case "Team"
                    ls_FooterText = "Team Lead History"
                Case "Organization"
                    ls_FooterText = "Organization Lead History"
            End Select
            gp_SetFormTitle(Me, ls_FooterText)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmEnquiryHistory_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim ly_Result As Long
                ly_Result = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                ' Only a Yes answer closes the form; No leaves it open and continues to the Ctrl
                ' checks.
                If ly_Result = vbYes Then wp_Close()
            End If
            If e.Control = True Then
                ' KeyData carries the modifier flags, so Keys.Control + Keys.F matches Ctrl+F
                ' only; Ctrl+Shift+F is a different value and falls through.
                Select Case e.KeyData
                    Case Keys.Control + Keys.F
                        If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then
                            wp_ShowSearch()
                        End If
                    ' Keys.Add is the numeric keypad plus and Keys.Oemplus is the main keyboard
                    ' plus, so either key opens the menu.
                    Case Keys.Control + Keys.Add, Keys.Control + Keys.Oemplus
                        ' The selected tab's key picks the context menu. Each menu opens only when
                        ' its anchor button is both enabled and visible, and it is placed 10
                        ' pixels right and 15 down from that button.
                        Select Case utcEnquiryHistory.SelectedTab.Key
                            Case "EQAttachment"
                                If btnmnuAttachViewfile.Enabled = True And btnmnuAttachViewfile.Visible = True Then
                                    Me.cmsAttachment.Show(Me.btnmnuAttachViewfile, 10, 15)
                                End If
                            Case "EQAttachments"
                                If btnmnuCmsFtp.Enabled = True And btnmnuCmsFtp.Visible = True Then
                                    Me.cmsAttachmentSFtp.Show(Me.btnmnuCmsFtp, 10, 15)
                                End If
                            Case "EQQuotation"
                                If btnmnuQuoView.Enabled = True And btnmnuQuoView.Visible = True Then
                                    Me.cmsQuotation.Show(Me.btnmnuQuoView, 10, 15)
                                End If
                        End Select
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Helpers run in the order listed. The date filter combo is filled before its SelectedValue is
    ''' set to 0, and the title and report setup come after the rights check. If any step throws,
    ''' the remaining steps are skipped, but Finally still restores the cursor.
    ''' </summary>
    Private Sub frmEnquiryHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            Me.ultraSearchGrpBox.BringToFront()
            wp_CP_Settings()
            txtAmount.Text = 0
            wp_SetCurrentMonth()
            wp_FillDateFilter_Combo()
            cboDateFilter.SelectedValue = 0
            wp_CheckRightsOnLoad()
            wp_set_Title_onLoad()
            wp_GiveHeaderName()
            wp_Fill()
            wp_FillSearch_Combo()
            wp_FillSearch_Text()
            wp_SetControlEdition()
            wp_SetIcon()
            wp_SetReportTitle()
            If lg_Edition = 5 Then
                wp_Get_ReportTitle_Team()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reads every row of the Team table into wodt_ReportTitle_Team. Load calls it only when
    ''' lg_Edition is 5, so for other editions that table stays unset here.
    ''' </summary>
    Private Sub wp_Get_ReportTitle_Team()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SQLstring As String = ""
            ls_SQLstring = "Select * " & _
                            "FROM Team "
            wodt_ReportTitle_Team = clsDataStore.Access.FillStatement(ls_SQLstring)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Always clears ObjFrmEnquiryHistory, then clears the extra reference that matches the caller
    ''' type, so the next open of that kind gets a new form.
    ''' </summary>
    Private Sub frmEnquiryHistory_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ObjFrmEnquiryHistory = Nothing
            Select Case CallingFrm
                Case "My"
                    ObjFrmEnquiryHistory_My = Nothing
                Case "Team"
                    ObjFrmEnquiryHistory_Team = Nothing
                Case "Adhoc"
                    ObjFrmEnquiryHistory_Adhoc = Nothing
                Case "Organization"
                    ObjFrmEnquiryHistory_Org = Nothing
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub grdEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdEnquiry.CellClick
        Try
            If grdEnquiry.RowCount = 0 Then
                Exit Sub
            End If
            ' Column 0 of the current row supplies the enquiry id that wp_Retrieve uses.
            wl_enqID = grdEnquiry.Item(0, grdEnquiry.CurrentRow.Index).Value
            ' Clearing before retrieving stops values from the previous enquiry staying in fields
            ' that the new one does not fill.
            wp_Clear()
            wp_Retrieve()
            ' The comparison is exact and case-sensitive, so the Won print items are enabled only
            ' when the retrieved status text is exactly "Won".
            If txtOstatus.Text = "Won" Then
                tsmiWon.Enabled = True
                tsmiWonPlainPaper.Enabled = True
                tsmiWonLetterHead.Enabled = True
            Else
                tsmiWon.Enabled = False
                tsmiWonPlainPaper.Enabled = False
                tsmiWonLetterHead.Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub bntViewLinkfile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles bntViewLinkfile.Click
        Try
            ' The check is on whether any rows exist, not on a selection. The message appears only
            ' when the link grid is empty.
            If grdFollowupLink.Rows.Count > 0 Then
                wp_ViewLinkfile()
            Else
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnViewFile_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnViewFile.Click
        Try
            ' Same guard for the attachment grid: wp_ViewAttachFile runs whenever the grid has at
            ' least one row.
            If grdAttachment.Rows.Count > 0 Then
                wp_ViewAttachFile()
            Else
                MsgBox(" Please Select File to View.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
