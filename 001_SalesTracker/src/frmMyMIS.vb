' Provides part of the SalesTracker MIS form, implementing IMaster and holding the routines that
' prepare its header and filter labels. Two routines read attachment switches from
' SystemSettingsChild into the flags wb_EnableAttachment and wb_EnableAttachmentS, but only when
' lg_Edition is 5 and lg_LicenseType is not 3; otherwise the flags are forced to False. wp_SetIcon
' picks the header icon and title from CallingFrm together with the shared ws_Title_* names and
' wl_Title_* IDs, so those must be filled before it runs. The title and settings routines show a
' wait cursor, report any exception in a message box and then restore the arrow cursor.
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Documents.Excel

Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Declared WithEvents so that Handles clauses elsewhere in the class can bind to these
    ''' controls.
    ''' </summary>
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents cmsQuickDateQ As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiQPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQPreviousYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQCurrentYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQFinancialYearNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiQAll As System.Windows.Forms.ToolStripMenuItem

    ''' <summary>
    ''' Backed by ls_callingfrm; wp_SetIcon selects its branch from this value, so it has to be
    ''' assigned before wp_SetIcon runs.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal value As String)
            ls_callingfrm = value
        End Set
    End Property
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
    Private Sub wp_Add() Implements IMaster.wp_Add

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Edit() Implements IMaster.wp_Edit

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve_Attachment()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' If the gate fails, the flag is set to False regardless of what the database holds.
            If lg_LicenseType <> 3 And lg_Edition = 5 Then
                Dim ldtb_Setting As New DataTable
                Dim Query As String
                Dim llb_EnableAttachment As Boolean

                ' Concatenating the enum with & inserts its numeric value, so the query selects
                ' the settings row whose sscID equals clsApp.eSettings.Attachment.
                Query = "SELECT sscText1,sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & clsApp.eSettings.Attachment
                ldtb_Setting = clsDataStore.Access.FillStatement(Query)

                ' Rows(0) requires the query to return at least one row; an empty result throws,
                ' the Catch shows the message, and wb_EnableAttachment keeps its previous value.
                If IsDBNull(ldtb_Setting.Rows(0)("sscYesNo1")) Then
                    llb_EnableAttachment = False
                Else
                    ' The column value is converted implicitly to Boolean; a value that cannot
                    ' convert throws and is reported by the Catch.
                    llb_EnableAttachment = ldtb_Setting.Rows(0)("sscYesNo1")
                End If
                ' The shared flag is assigned only after the read has succeeded, so a failed read
                ' never leaves it half-set.
                wb_EnableAttachment = llb_EnableAttachment
            Else
                wb_EnableAttachment = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Placed after the Try block so the cursor returns to the arrow even when an error was
        ' shown.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same flow as wp_Retrieve_Attachment, but it reads the Attachment_S settings row and fills
    ''' wb_EnableAttachmentS.
    ''' </summary>
    Private Sub wp_Retrieve_AttachmentS()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_LicenseType <> 3 And lg_Edition = 5 Then
                Dim ldtb_Setting As New DataTable
                Dim Query As String
                Dim llb_EnableAttachmentS As Boolean

                Query = "SELECT sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & clsApp.eSettings.Attachment_S
                ldtb_Setting = clsDataStore.Access.FillStatement(Query)

                If IsDBNull(ldtb_Setting.Rows(0)("sscYesNo1")) Then
                    llb_EnableAttachmentS = False
                Else
                    llb_EnableAttachmentS = ldtb_Setting.Rows(0)("sscYesNo1")
                End If

                wb_EnableAttachmentS = llb_EnableAttachmentS
            Else
                wb_EnableAttachmentS = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' In edition 5 each CallingFrm value has its own icon; a value matching no Case leaves
            ' both the icon and the title unchanged.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        Me.tspIcon.Image = My.Resources.MyMenu2018
                        Me.tspIcon.ToolTipText = "My"
                        Me.tsptitle.Text = "My MIS" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Team"
                        Me.tspIcon.Image = My.Resources.Team2022
                        Me.tspIcon.ToolTipText = "Team"
                        ' The two checks run in sequence, so when both IDs are non-zero the
                        ' employee title set next overwrites the team title; when both are zero
                        ' the title is left as it was.
                        If wl_Title_TeamID <> 0 Then
                            Me.tsptitle.Text = "Team MIS" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        End If

                        If wl_Title_empID <> 0 Then
                            Me.tsptitle.Text = "Team MIS" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                    Case "Coordinator"
                        Me.tspIcon.Image = My.Resources.Coordinator2022
                        Me.tspIcon.ToolTipText = "Coordinator"
                        Me.tsptitle.Text = "Coordinator MIS" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Adhoc"

                        Me.tspIcon.Image = My.Resources.Adhoc2022
                        Me.tspIcon.ToolTipText = "Adhoc"
                        ' For example, team 4 and employee 0 gives the team with "(All
                        ' Employees)", team 4 and employee 9 gives the employee with the team, and
                        ' team 0 and employee 9 falls through to the next check, which shows the
                        ' employee name alone.
                        If wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            Me.tsptitle.Text = "Adhoc MIS" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID <> 0 Then
                            Me.tsptitle.Text = "Adhoc MIS" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If

                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            Me.tsptitle.Text = "Adhoc MIS" & vbCrLf & ws_Title_empName
                        End If

                    Case "Organization"

                        Me.tspIcon.Image = My.Resources.OrgMenu2018a
                        Me.tspIcon.ToolTipText = "Organization"
                        ' -1 in both IDs means the whole organization, and this branch is tested
                        ' first. Team 0 with employee 0 takes the "(All Employees)" branch, while
                        ' team -1 with employee 5 matches none of the branches and leaves the
                        ' title unchanged.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            Me.tsptitle.Text = "Organization MIS" & vbCrLf & " - ALL - "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            Me.tsptitle.Text = "Organization MIS" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            Me.tsptitle.Text = "Organization MIS" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                End Select
            Else

                ' Outside edition 5 only "My" keeps its own icon; every other CallingFrm value,
                ' including Team, Coordinator and Adhoc, is shown as Organization, and the team
                ' name is never included.
                Select Case CallingFrm
                    Case "My"
                        Me.tspIcon.Image = My.Resources.MyMenu2018
                        Me.tspIcon.ToolTipText = "My"
                        Me.tsptitle.Text = "My MIS" & vbCrLf & ws_Title_empName
                    Case Else
                        Me.tspIcon.Image = My.Resources.OrgMenu2018a
                        Me.tspIcon.ToolTipText = "Organization"
                        If wl_Title_empID = -1 Then
                            Me.tsptitle.Text = "Organization MIS" & vbCrLf & " - ALL - "
                        Else
                            Me.tsptitle.Text = "Organization MIS" & vbCrLf & ws_Title_empName
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub wp_SetCustomTitle()
        Me.Cursor = Cursors.WaitCursor
        Dim CustomView As String
        Try
            ' If no tree node is selected, SelectedNode is Nothing; the resulting exception is
            ' caught and reported. The Tag object is converted implicitly to a String for the
            ' Select.
            CustomView = tvMIS.SelectedNode.Tag
            Select Case (CustomView)
                ' For example, a node tagged "1003" sets the label to "Lead Date". Tags not listed
                ' here leave lblCustomTitle showing its previous text.
                Case "1001", "1002", "1003", "1004", "1005", "1006", "1007", "1008", "1009"
                    lblCustomTitle.Text = "Lead Date"
                Case "1101"
                    lblCustomTitle.Text = "Follow Up Date"
                Case "1201", "1202", "1203", "1204"
                    lblCustomTitle.Text = "Status Date"
                Case "1401"
                    lblCustomTitle.Text = "Quotation Date"
                Case "1301"
                    lblCustomTitle.Text = "Attachment Date"
                Case "1501"
                    lblCustomTitle.Text = "Attachment(S) Date"
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_AdvanceFilterTitle()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Always writes the same fixed label text, whatever advanced filter is in effect.
            lblFilteredBy.Text = "Advance filter"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

End Class
