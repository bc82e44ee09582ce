' Stores the lead number of the grid row the user reaches with the Up or Down arrow keys, sets the
' maximum length of both remark boxes by edition, and builds the header icon, tooltip and two-line
' title from CallingFrm. wp_SetIcon reads ws_Title_empName, ws_Title_TeamName, wl_Title_TeamID and
' wl_Title_empID, so those values must be set before it runs. Each setup method shows a wait
' cursor and restores the arrow afterwards, even when an error message is shown.
Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form

    'Variable To store employee name 

    'Variable to store teamname


    '------------------------------------------------- WinForm Control ------------------------------------------------
    'Description:   When user moves up or down in the grid, the lead number of the current row is stored
    Private Sub grdEnquiry_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles grdEnquiry.KeyUp
        Try
            ' With no rows the current row is Nothing, so this exit keeps the lookup below from
            ' failing.
            If grdEnquiry.RowCount = 0 Then Exit Sub
            If e.KeyValue = Keys.Up Or e.KeyValue = Keys.Down Then
                ' KeyUp fires after the selection has moved, so the current row is already the one
                ' the user arrived at; an empty or non-numeric cell makes CInt throw, which the
                ' handler below reports.
                wl_enqID = CInt(grdEnquiry.Item("Lead No", grdEnquiry.CurrentRow.Index).Value)
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    '------------------- Method for Setting Max Length of Remarks ---------------
    Private Sub wp_SetRemarkLength()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Allow 1000 chars for Premium Edition and 250 for others
            If lg_Edition = 5 Then
                txtNextFollowupRemarks.MaxLength = 1000
                txtRemarks.MaxLength = 1000
            Else
                txtNextFollowupRemarks.MaxLength = 250
                txtRemarks.MaxLength = 250
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' Placed after the Try block so the arrow cursor comes back even when an error is shown.
        Me.Cursor = Cursors.Arrow
    End Sub

    '------------------- Method for Setting ICon for standard and premium edition ---------------

    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                        tsptitle.Text = "My Follow Up" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"

                    Case "Team"
                        tspIcon.Image = My.Resources.Team2022
                        tspIcon.ToolTipText = "Team"
                        ' Both checks run in turn: with a team and an employee both set, the
                        ' employee title replaces the team title; with both IDs 0 the title is
                        ' left unchanged.
                        If wl_Title_TeamID <> 0 Then
                            tsptitle.Text = "Team Follow Up" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        End If
                        If wl_Title_empID <> 0 Then
                            tsptitle.Text = "Team Follow Up" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                    Case "Coordinator"
                        tspIcon.Image = My.Resources.Coordinator2022
                        tspIcon.ToolTipText = "Coordinator"
                        tsptitle.Text = "Coordinator Follow Up" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Organization"
                        tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        ' The branches are tested in order, so an employee ID of 0 takes the team
                        ' branch first. For example, team 3 with employee 0 gives the team name
                        ' with "(All Employees)", and team 3 with employee 7 gives the employee
                        ' name with the team in brackets. A mix such as team -1 with employee 5
                        ' matches no branch and leaves the title unchanged.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            tsptitle.Text = "Organization Follow Up" & vbCrLf & " - ALL - "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            tsptitle.Text = "Organization Follow Up" & vbCrLf & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            tsptitle.Text = "Organization Follow Up" & vbCrLf & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                End Select
            Else
                ' Outside edition 5 only "My" and "Organization" are handled, and titles show no
                ' team name; any other CallingFrm leaves the icon and title as they were.
                Select Case CallingFrm
                    Case "My"
                        tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                        tsptitle.Text = "My Follow Up" & vbCrLf & ws_Title_empName

                    Case "Organization"
                        tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        If wl_Title_empID = -1 Then
                            tsptitle.Text = " Organization Follow Up" & vbCrLf & " - ALL - "
                        ElseIf wl_Title_empID >= 0 Then
                            tsptitle.Text = " Organization Follow Up" & vbCrLf & ws_Title_empName

                        End If
                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
