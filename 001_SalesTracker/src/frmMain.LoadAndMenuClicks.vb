' Hosts the main window's startup, shutdown and menu actions for the logged-in employee. On load
' it counts the employee's coordinated staff, active teams, ad hoc teams and ad hoc employees into
' form-level fields. It then retrieves attachments, sets the timers and edition-specific controls,
' shows the user name and opens a dashboard picked by edition. Each menu handler keeps one
' instance of its child form in a variable: it creates and shows the form the first time and
' brings the existing one forward afterwards. Closing the window runs wp_Exit and then ends the
' whole application.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Declaration"

#End Region

    Private Sub frmMain_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click

    End Sub

    Private Sub frmMain_DockChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DockChanged

    End Sub

    Private Sub frmMain_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.DoubleClick

    End Sub

    Private Sub frmMain_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' The wait cursor stays on while shutdown runs. Because the Try catches any failure from
        ' wp_Exit or Application.Exit and only shows a message, the cursor reset below is still
        ' reached.
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Exit()
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Set_Coordinator_EmployeeCount()
        Try

            Dim ls_SQL As String
            Dim lo_Table As DataTable

            ' Counts employees who take leads, are active and are coordinated by the logged-in
            ' employee (gl_EmpID). The ID is joined straight into the SQL text, so it must already
            ' be a number.
            ls_SQL = "SELECT * FROM Employee WHERE empAssignLeads=" & ClsValueParser.BooleanValue(True) & " AND empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empCoordinator_empID=  " & gl_EmpID

            lo_Table = clsDataStore.Access.FillStatement(ls_SQL)

            ' Both branches give the same result, because Rows.Count is already 0 for an empty
            ' table. If the query throws, neither branch runs and wl_CordinatorEmployee_Count
            ' keeps whatever value it had before.
            If lo_Table.Rows.Count = 0 Then
                wl_CordinatorEmployee_Count = 0
            Else
                wl_CordinatorEmployee_Count = lo_Table.Rows.Count
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub wp_Set_Team_TeamCount()
        Try

            Dim ls_SQL As String
            Dim lo_Table As DataTable

            ' Counts the logged-in employee's active teams. Inactive teams are filtered out by
            ' tIsActive, unlike the ad hoc queries below, which have no active filter.
            ls_SQL = "SELECT * FROM Team WHERE tIsActive =" & ClsValueParser.BooleanValue(True) & " AND empID=  " & gl_EmpID

            lo_Table = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Table.Rows.Count = 0 Then
                wl_Team_Count = 0
            Else
                wl_Team_Count = lo_Table.Rows.Count
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Set_AdhocTeam_Count()
        Try

            Dim ls_SQL As String
            Dim lo_Table As DataTable

            ' Counts ad hoc teams that report to the logged-in employee. All rows are fetched just
            ' to read their count, so the whole result set is loaded into memory.
            ls_SQL = "SELECT * FROM AdhocTeam WHERE attReportingTo_EmpID =  " & gl_EmpID
            lo_Table = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Table.Rows.Count = 0 Then
                wl_AdhocTeam_Count = 0
            Else
                wl_AdhocTeam_Count = lo_Table.Rows.Count
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Set_AdhocEmployee_Count()
        Try

            Dim ls_SQL As String
            Dim lo_Table As DataTable

            ' Counts ad hoc employees that report to the logged-in employee, fetching every row
            ' just to read the count.
            ls_SQL = "SELECT * FROM AdhocEmployee WHERE ateReportingTo_EmpID=  " & gl_EmpID

            lo_Table = clsDataStore.Access.FillStatement(ls_SQL)

            If lo_Table.Rows.Count = 0 Then
                wl_AdhocEmployee_Count = 0
            Else
                wl_AdhocEmployee_Count = lo_Table.Rows.Count
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub frmMain_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try

            'set the icon
            Me.Icon = My.Resources.ST_logo

            ' The four counts are filled first, so every later call in this handler runs with them
            ' already set. All steps share one Try, so a failure in any step skips the rest. For
            ' example, if wp_Retrieve_Attachment throws, neither timer is enabled and no dashboard
            ' opens.
            wp_Set_Coordinator_EmployeeCount()
            wp_Set_Team_TeamCount()
            wp_Set_AdhocTeam_Count()
            wp_Set_AdhocEmployee_Count()

            wp_Retrieve_Attachment()

            ' The reminder timer runs only for editions other than 1, 2 and 3. For example, it is
            ' off for edition 2 and on for editions 4, 5 or 7.
            If (lg_Edition = 1 Or lg_Edition = 2 Or lg_Edition = 3) Then tmrReminder.Enabled = False Else tmrReminder.Enabled = True

            tmrlogout.Enabled = True

            ' Edition-specific controls are set before the dashboard opens. wp_ShowDashboard
            ' decides what to open by reading the Enabled state of menu tools, so it sees that
            ' state only after this call.
            wp_SetControlEdition()
            utmMenu.Tools("mnuUserName").SharedProps.Caption = "Logged in as " & gs_EmployeeName
            wp_ShowDashboard()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Prefers the organisation dashboard when its menu tool is enabled, and otherwise falls back
    ''' to the personal dashboard. The edition then picks the form class. For example, edition 7
    ''' with the org tool enabled opens frmDash_Org_Pro. An edition that no Case matches opens
    ''' nothing, such as 6 for the org branch or 1 to 3 for the personal branch.
    ''' </summary>
    Private Sub wp_ShowDashboard()
        Me.Cursor = Cursors.WaitCursor
        Try
            'Login User - Org - Dashboard
            If (utmMenu.Tools("mnuOrgReportDashboard").SharedProps.Enabled = True) Then
                Select Case lg_Edition

                    Case Is = 5

                        ' Every branch uses the same single-instance pattern. A new form is made
                        ' an MDI child of this window before Show. A form already held in its
                        ' variable is only activated and maximised, not created again.
                        If IsNothing(objfrmDash_Org) Then
                            objfrmDash_Org = New frmDash_Org
                            objfrmDash_Org.MdiParent = Me
                            objfrmDash_Org.Show()
                        Else
                            objfrmDash_Org.Activate()
                            objfrmDash_Org.WindowState = FormWindowState.Maximized

                        End If

                    Case Is = 4, 7

                        If IsNothing(go_frmDash_Org_Pro) Then
                            go_frmDash_Org_Pro = New frmDash_Org_Pro
                            go_frmDash_Org_Pro.MdiParent = Me
                            go_frmDash_Org_Pro.Show()
                        Else
                            go_frmDash_Org_Pro.Activate()
                            go_frmDash_Org_Pro.WindowState = FormWindowState.Maximized

                        End If

                    Case Is = 3

                        If IsNothing(go_frmDash_Org_Std) Then
                            go_frmDash_Org_Std = New frmDash_Org_Std
                            go_frmDash_Org_Std.MdiParent = Me
                            go_frmDash_Org_Std.Show()
                        Else
                            go_frmDash_Org_Std.Activate()
                            go_frmDash_Org_Std.WindowState = FormWindowState.Maximized

                        End If

                    Case Is = 2

                        If IsNothing(go_frmDash_Org_Bas) Then
                            go_frmDash_Org_Bas = New frmDash_Org_Bas
                            go_frmDash_Org_Bas.MdiParent = Me
                            go_frmDash_Org_Bas.Show()
                        Else
                            go_frmDash_Org_Bas.Activate()
                            go_frmDash_Org_Bas.WindowState = FormWindowState.Maximized

                        End If

                    Case Is = 1
                        If IsNothing(go_frmDash_Org_Lite) Then
                            go_frmDash_Org_Lite = New frmDash_Org_Lite
                            go_frmDash_Org_Lite.MdiParent = Me
                            go_frmDash_Org_Lite.Show()
                        Else
                            go_frmDash_Org_Lite.Activate()
                            go_frmDash_Org_Lite.WindowState = FormWindowState.Maximized

                        End If
                End Select
            ElseIf (utmMenu.Tools("mnuMyDashboard").SharedProps.Enabled = True) Then

                'My - Dashboard
                Select Case lg_Edition

                    Case Is = 5

                        If IsNothing(objfrmDash_My) Then
                            objfrmDash_My = New frmDash_My
                            objfrmDash_My.MdiParent = Me
                            objfrmDash_My.Show()
                        Else
                            objfrmDash_My.Activate()
                            objfrmDash_My.WindowState = FormWindowState.Maximized

                        End If

                    Case Is = 4, 7
                        If IsNothing(go_frmDash_My_Pro) Then
                            go_frmDash_My_Pro = New frmDash_My_Pro
                            go_frmDash_My_Pro.MdiParent = Me
                            go_frmDash_My_Pro.Show()
                        Else
                            go_frmDash_My_Pro.Activate()
                            go_frmDash_My_Pro.WindowState = FormWindowState.Maximized

                        End If

                End Select

            End If
            ' The cursor is reset on both the success path and the Catch path, because there is no
            ' Finally.
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmSelfEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' The form is created and shown only while ObjFrmSelfEnquiry is Nothing. On later
            ' clicks, the held instance is activated and maximised.
            If IsNothing(ObjFrmSelfEnquiry) Then
                ObjFrmSelfEnquiry = New frmSelfEnquiry
                ObjFrmSelfEnquiry.MdiParent = Me
                ObjFrmSelfEnquiry.Show()
            Else
                ObjFrmSelfEnquiry.Activate()
                ObjFrmSelfEnquiry.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmReAssignEnquiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If IsNothing(go_frmReAssign_My) Then
                ' CallingFrm is set before Show, so the value is already in place when the form's
                ' Load event runs during Show.
                go_frmReAssign_My = New frmReAssignEnquiry
                go_frmReAssign_My.CallingFrm = "My"
                go_frmReAssign_My.MdiParent = Me
                go_frmReAssign_My.Show()
            Else
                go_frmReAssign_My.Activate()
                go_frmReAssign_My.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmPromotionCampaign_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Same single-instance pattern, with ObjFrmPromotion as the held instance.
            If IsNothing(ObjFrmPromotion) Then
                ObjFrmPromotion = New frmPromotion
                ObjFrmPromotion.MdiParent = Me
                ObjFrmPromotion.Show()
            Else
                ObjFrmPromotion.Activate()
                ObjFrmPromotion.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' FormClosed runs wp_Exit once and ends the application.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The handler does nothing and never sets e.Cancel, so the close always goes on to FormClosed.
    ''' </summary>
    Private Sub frmMain_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmQuotation_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tsmColdCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' ObjFrmColdCallFollowUp holds the one cold-call window. Once that window exists,
            ' later clicks bring it forward maximised instead of creating another.
            If IsNothing(ObjFrmColdCallFollowUp) Then
                ObjFrmColdCallFollowUp = New frmColdCallFollowUp
                ObjFrmColdCallFollowUp.MdiParent = Me
                ObjFrmColdCallFollowUp.Show()
            Else
                ObjFrmColdCallFollowUp.Activate()
                ObjFrmColdCallFollowUp.WindowState = FormWindowState.Maximized

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub tsmReportMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Same single-instance pattern, with ObjFrmReports as the held instance.
            If IsNothing(ObjFrmReports) Then
                ObjFrmReports = New frmReports
                ObjFrmReports.MdiParent = Me
                ObjFrmReports.Show()
            Else
                ObjFrmReports.Activate()
                ObjFrmReports.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub tsmReminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Unlike the other child forms, the reminder form gets no MdiParent, so it opens as a
            ' separate top-level window. tsmMy_Reminder_Click uses the same ObjFrmReminder
            ' variable, so both menu items lead to one shared reminder window.
            If IsNothing(ObjFrmReminder) Then
                ObjFrmReminder = New frmReminder
                ObjFrmReminder.Show()
            Else
                ObjFrmReminder.Activate()
                ObjFrmReminder.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmUploadParameter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub tsmDashBoard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Same single-instance pattern, with ObjFrmDashBoard as the held instance. This
            ' variable is separate from the edition dashboards opened by wp_ShowDashboard.
            If IsNothing(ObjFrmDashBoard) Then
                ObjFrmDashBoard = New frmDashBoard
                ObjFrmDashBoard.MdiParent = Me
                ObjFrmDashBoard.Show()
            Else
                ObjFrmDashBoard.Activate()
                ObjFrmDashBoard.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmSMS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If IsNothing(ObjFrmSendSms) Then
                ObjFrmSendSms = New frmSendSMS
                ObjFrmSendSms.MdiParent = Me
                ObjFrmSendSms.Show()
            Else
                ObjFrmSendSms.Focus()
                ObjFrmSendSms.WindowState = FormWindowState.Normal

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub tsmMail_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            If IsNothing(ObjFrmSendMail) Then
                ObjFrmSendMail = New frmSendMail
                ObjFrmSendMail.MdiParent = Me
                ObjFrmSendMail.Show()
            Else
                ObjFrmSendMail.Focus()
                ObjFrmSendMail.WindowState = FormWindowState.Normal

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Private Sub tsmMy_Reminder_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Same body as tsmReminder_Click and the same shared variable. Whichever item is
            ' clicked first creates the reminder form, and both items reuse it afterwards.
            If IsNothing(ObjFrmReminder) Then
                ObjFrmReminder = New frmReminder
                ObjFrmReminder.Show()
            Else
                ObjFrmReminder.Activate()
                ObjFrmReminder.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmChangePassword_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

            ' Same single-instance pattern, with ObjFrmChangePassword holding the one open
            ' password form.
            If IsNothing(ObjFrmChangePassword) Then
                ObjFrmChangePassword = New frmChangePassword
                ObjFrmChangePassword.MdiParent = Me
                ObjFrmChangePassword.Show()
            Else
                ObjFrmChangePassword.Activate()
                ObjFrmChangePassword.WindowState = FormWindowState.Maximized

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
