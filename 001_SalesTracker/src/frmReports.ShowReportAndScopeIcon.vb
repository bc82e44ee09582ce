Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Refreshes the selected report: runs its query into the grid, hides the columns the edition
    ''' does not show, and sets the heading and the date-filter caption.
    ''' </summary>
    Private Sub wp_ShowReport()
        ' The wait cursor is reset after the Try block, so it returns to the arrow even when a
        ' step fails. All four steps share one Try block, so a failing step also skips the steps
        ' after it.
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Query()
            wp_HideGridColumn()
            wp_SetTitle()
            wp_SetFilterTitle()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The file is opened through the shell, so the program registered for its extension handles
    ''' it, in a maximized window.
    ''' </summary>
    Private Sub wp_OpenExcelDoc(ByVal File As String)
        Try
            Dim Parameter As New System.Diagnostics.ProcessStartInfo
            Parameter.FileName = File
            Parameter.UseShellExecute = True
            Parameter.WindowStyle = ProcessWindowStyle.Maximized
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(Parameter)
            ' Process.Start can return Nothing when no new process is started, so Dispose is
            ' called only when a process object came back. Disposing it releases just the handle,
            ' not the opened program.
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Export follows the export right of the My Report (26) or Org Report (25) module.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 returns before the rights lookup, which leaves both export
            ' buttons as they were.
            If gl_ProfileID = -1 Then Exit Sub
            ' Any CallingFrm other than "My" takes the organization module's rights, including
            ' Team, Coordinator and Adhoc.
            Dim lb_Export As Boolean = gf_GetModuleRights(If(CallingFrm = "My", g_enmModule.MYENQUIRYLEADREPORT, g_enmModule.ORGENQUIRYLEADREPORT)).canExportExcel
            tsbExportToExcel.Enabled = lb_Export
            btnExportToExcel.Enabled = lb_Export
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetEdition()
        Try
            ' Other editions leave the options menu and the field chooser visibility unchanged.
            Select Case lg_Edition
                Case 1, 6
                    tsddbOptions.Visible = False
                    tsbFieldChooser.Visible = False
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetCurrentMonth()
        Try
            Dim ldt_fromDate, ldt_toDate As Date
            ' Checking both pickers makes the report queries bound the status date on both sides.
            clsApp.DatePeriod.Current.Month(ldt_fromDate, ldt_toDate)
            dtpFromDate.Value = ldt_fromDate
            dtpToDate.Value = ldt_toDate
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the scope icon and the title "&lt;scope&gt; Reports" with the employee or team picked.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            ' The scope text defaults to CallingFrm, and only the Case Else path replaces it with
            ' "Organization".
            Dim ls_Scope As String = CallingFrm
            Dim ls_Who As String
            Select Case CallingFrm
                Case "My" : Me.tspIcon.Image = My.Resources.MyMenu2018
                Case "Team" : Me.tspIcon.Image = My.Resources.Team2022
                Case "Coordinator" : Me.tspIcon.Image = My.Resources.Coordinator2022
                Case "Adhoc" : Me.tspIcon.Image = My.Resources.Adhoc2022
                Case Else
                    ls_Scope = "Organization"
                    Me.tspIcon.Image = My.Resources.OrgMenu2018a
            End Select
            Me.tspIcon.ToolTipText = ls_Scope
            ' And binds tighter than Or, so this reads as (team -1 and employee -1) or (edition
            ' not 5 and employee -1).
            If wl_Title_TeamID = -1 And wl_Title_empID = -1 Or (lg_Edition <> 5 And wl_Title_empID = -1) Then
                ls_Who = " - ALL - "
            ElseIf lg_Edition <> 5 OrElse (wl_Title_empID <> 0 And wl_Title_TeamID = 0) Then
                ls_Who = ws_Title_empName
            ElseIf wl_Title_empID = 0 Then
                ls_Who = ws_Title_TeamName & " (All Employees)"
            Else
                ls_Who = ws_Title_empName & " (" & ws_Title_TeamName & ")"
            End If
            ' vbCrLf puts the employee or team on a second line under the scope heading.
            Me.tsptitle.Text = ls_Scope & " Reports" & vbCrLf & ls_Who
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
