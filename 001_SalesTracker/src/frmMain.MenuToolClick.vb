Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The main menu. utmMenu raises ToolClick with the clicked tool, and its key picks the handler.
    ''' Scoped screens share one class: each scope keeps its own ObjectForm variable and is told its
    ''' scope (CallingFrm, or CallingMenu for frmQuotation) before Show. Popup and label keys do nothing.
    ''' </summary>
    Private Sub utmMenu_ToolClick(ByVal sender As Object, ByVal e As ToolClickEventArgs) Handles utmMenu.ToolClick
        ' A key with no matching Case falls through End Select with no error, so a tool renamed in
        ' the designer without a matching change here stops responding silently.
        Select Case e.Tool.Key
            ' My
            Case "mnuMyEnquiryLead" : tsmOrg_Enquiry_Click(sender, e)
            Case "mnuMyFollowUp" : tsmMy_Followup_Click(sender, e)
            ' Frm is passed ByRef, so the field given here is the one that wp_ShowChild fills and
            ' reuses on later clicks. The lambda runs only when a new screen is created, before
            ' Show.
            Case "mnuMyClosure" : wp_ShowChild(ObjFrmEnquiryStatus_My, Sub(f) f.CallingFrm = "My")
            Case "mnuMyQuotation" : tsmiQuotation_Click(sender, e)
            Case "mnuMyReminder" : tsmMy_Reminder_Click(sender, e)
            Case "mnuMyUtilityReAssign" : tsmReAssignEnquiry_Click(sender, e)
            Case "mnuMyUtilityReOpen" : wp_ShowChild(go_frmReOpen_My, Sub(f) f.CallingFrm = "My")
            Case "mnuMySMS" : tsmMy_UtilitySMS_Click(sender, e)
            Case "mnuMyEmail" : tsmMy_UtilityEmail_Click(sender, e)
            Case "mnuMyUploadEnquiry" : wp_ShowChild(ObjFrmUploadEnquiry_My, Sub(f) f.CallingFrm = "My")
            Case "mnuMyProfile" : tsmMy_Profile_Click(sender, e)
            Case "mnuMyReport" : tsmMyReports_Click(sender, e)
            Case "mnuMyMIS" : tsmMy_MIS_Click(sender, e)
            Case "mnuMyEnquiryHistory" : wp_ShowChild(ObjFrmEnquiryHistory_My, Sub(f) f.CallingFrm = "My")
            ' The follow-up calendar (the tool is hidden in Lite, Basic and Standard); the My
            ' dashboards open from wp_ShowDashboard at start.
            Case "mnuMyDashboard" : tsmMy_Dashboard_Click(sender, e)
            Case "mnuMyMonthlyReport" : tsmiMyMonthlyReport_Click(sender, e)
            Case "mnuMyChangePassword" : tsmChangePassword_Click(sender, e)
            ' Coordinator
            Case "mnuCoordinatorLeads" : wp_ShowChild(ObjFrmNewEnquiry_Coordinator, Sub(f) f.CallingFrm = "Coordinator")
            Case "mnuCoordinatorFollowup" : wp_ShowChild(ObjFrmFollowUp_Coordinator, Sub(f) f.CallingFrm = "Coordinator")
            Case "mnuCoordinatorClosure" : wp_ShowChild(ObjFrmEnquiryStatus_Coordinator, Sub(f) f.CallingFrm = "Coordinator")
            ' T is inferred from the declared type of the variable passed, so f is typed as that
            ' screen and the lambda can set CallingMenu. This screen takes an enum member instead
            ' of a scope string, and the member must agree with the variable's scope.
            Case "mnuCoordinatorQuotation" : wp_ShowChild(go_FrmQuotation_Coordinator, Sub(f) f.CallingMenu = frmQuotation.CallingMenuList.Coordinator)
            Case "mnuCoordinatorReportsReport" : wp_ShowChild(ObjFrmReport_Coordinator, Sub(f) f.CallingFrm = "Coordinator")
            Case "mnuCoordinatorReportsMIS" : wp_ShowChild(go_frmMIS_Coordinator, Sub(f) f.CallingFrm = "Coordinator")
            ' Team Manager
            Case "mnuTeamLeads" : wp_ShowChild(ObjFrmNewEnquiry_TeamManager, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamFollowup" : wp_ShowChild(ObjFrmFollowUp_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamClosure" : wp_ShowChild(ObjFrmEnquiryStatus_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamQuotation" : wp_ShowChild(go_FrmQuotation_Team, Sub(f) f.CallingMenu = frmQuotation.CallingMenuList.Team)
            Case "mnuTeamAssignEnquiry" : wp_ShowChild(ObjFrmAssign_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamReAssignEnquiry" : wp_ShowChild(ObjFrmReAssignEnquiry_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamReOpenEnquiry" : wp_ShowChild(ObjFrmReOpenEnquiry_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamUploadLeads" : wp_ShowChild(ObjFrmUploadEnquiry_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamReport" : wp_ShowChild(ObjFrmReport_Team, Sub(f) f.CallingFrm = "Team")
            Case "mnuTeamMIS" : tsmTM_TeamMIS_Click(sender, e)
            Case "mnuTeamEnquiryHistory" : wp_ShowChild(ObjFrmEnquiryHistory_Team, Sub(f) f.CallingFrm = "Team")
            ' With no Scope argument the optional parameter stays Nothing, so the screen is
            ' created and shown without any scope property being set.
            Case "mnuTeamDashboard" : wp_ShowChild(go_frmDash_Team)
            Case "mnuTeamMonthlyReport" : tsmiTeamMonthlyReport_Click(sender, e)
            ' Adhoc
            Case "mnuAdhocReportsReport" : wp_ShowChild(ObjFrmReport_Adhoc, Sub(f) f.CallingFrm = "Adhoc")
            Case "mnuAdhocEnquiryHistory" : wp_ShowChild(ObjFrmEnquiryHistory_Adhoc, Sub(f) f.CallingFrm = "Adhoc")
            Case "mnuAdhocReportsMIS" : wp_ShowChild(go_frmMyMIS_Adhoc, Sub(f) f.CallingFrm = "Adhoc")
            ' Organization
            Case "mnuOrgEnquiryLead" : wp_ShowChild(ObjFrmNewEnquiry_Org, Sub(f) f.CallingFrm = "Organization")
            Case "mnuOrgFollowUp" : tsmOrg_Followup_Click(sender, e)
            Case "mnuOrgClosure" : wp_ShowChild(ObjFrmEnquiryStatus_Org, Sub(f) f.CallingFrm = "Organization")
            Case "mnuOrgQuotation" : wp_ShowChild(ObjfrmOrg_Quotation, Sub(f) f.CallingMenu = frmQuotation.CallingMenuList.Organization)
            Case "mnuOrgAssignEnquiry" : wp_ShowChild(ObjFrmAssign_Org, Sub(f) f.CallingFrm = "Organization")
            Case "mnuOrgReAssignEnquiry" : wp_ShowChild(ObjFrmReAssignEnquiry_Org, Sub(f) f.CallingFrm = "Organization")
            Case "mnuOrgReOpenEnquiry" : wp_ShowChild(ObjFrmReOpenEnquiry_Org, Sub(f) f.CallingFrm = "Organization")
            Case "mnuOrgSMS" : tsmOrg_SMS_Click(sender, e)
            Case "mnuOrgEmail" : tsmOrg_Email_Click(sender, e)
            Case "mnuOrgUtilityUSearch" : wp_ShowChild(go_USearch)
            Case "mnuOrgUploadEnquiry" : tsmOrg_Upload_Enquiry_Click(sender, e)
            Case "mnuOrgUploadCustomer" : tsmOrg_Upload_Customer_Click(sender, e)
            Case "mnuOrgUploadProduct" : tsmOrg_Upload_Product_Click(sender, e)
            Case "mnuOrgUploadBrand" : wp_ShowChild(go_frmUploadBrand)
            Case "mnuOrgUploadParameter" : tsmOrg_Upload_Parameter_Click(sender, e)
            Case "mnuOrgReport" : tsmOrg_Report_Click(sender, e)
            Case "mnuOrgMIS" : tsmOrg_MIS_Click(sender, e)
            ' Only a click on an enabled tool gets here, so wp_ShowDashboard opens the Org one.
            Case "mnuOrgReportDashboard" : wp_ShowDashboard()
            Case "mnuOrgEnquiryHistory" : wp_ShowChild(ObjFrmEnquiryHistory_Org, Sub(f) f.CallingFrm = "Organization")
            Case "mnuOrgMonthlyReport" : tsmiOrgMonthlyReport_Click(sender, e)
            ' Master
            Case "mnuEmployee" : tsmOrg_Employee_Click(sender, e)
            Case "mnuTeam" : tsmOrg_Team_Click(sender, e)
            Case "mnuCustomer" : tsmOrg_Customer_Click(sender, e)
            Case "mnuProduct" : tsmOrg_Product_Click(sender, e)
            Case "mnuBrand" : wp_ShowChild(go_objfrmBrand)
            Case "mnuParameter" : tsmOrg_Parameter_Click(sender, e)
            Case "mnuTax" : tsmOrg_Tax_Click(sender, e)
            Case "mnuTerms" : wp_ShowChild(go_frmMasterTerms)
            ' Admin
            Case "mnuProfile" : tsmOrg_Profile_Click(sender, e)
            Case "mnuRegisteredTo" : tsmRegisteredTo_Click(sender, e)
            Case "mnuDBSetting" : tsmOrg_INISetting_Click(sender, e)
            Case "mnuControlPanel" : tsmOrg_ControlPanel_Click(sender, e)
            Case "mnuDataBackup" : tsmOrg_Backup_Click(sender, e)
            Case "mnuDataRestore" : tsmOrg_Restore_Click(sender, e)
            Case "mnuAttachBackup" : tsmOrg_AttachBackup_Click(sender, e)
            Case "mnuAttachRestore" : tsmOrg_AttachRestore_Click(sender, e)
            Case "mnuForceLogout" : tsmiforcelogout_Click(sender, e)
            ' Sysadmin
            Case "mnuCurrentDatabaseVersion" : tsmOrg_CurrentDatabaseVersion_Click_1(sender, e)
            Case "mnuDatabaseFrom1to2" : tsmOrg_Upgrade1to2_Click_1(sender, e)
            Case "mnuDatabaseFrom2to3" : tsmOrg_Upgrade2to3_Click_1(sender, e)
            Case "mnuDatabaseFrom3to4" : tsmOrg_Upgrade3to4_Click_1(sender, e)
            Case "mnuDatabaseFrom4to5" : tsmUpgradeFrom4To5_Click(sender, e)
            Case "mnuDatabaseFrom5to6" : tsmupgradedatabase5to6_Click(sender, e)
            Case "mnuDatabaseFrom6to7" : tsmupgradedatabase6to7_Click(sender, e)
            ' From version 8 onward each step goes through wp_UpgradeTo with the target number.
            ' For example, with MAX(davID) = 7, this key passes 8, and 7 = 8 - 1, so the migration
            ' runs.
            Case "mnuDatabaseFrom7to8" : wp_UpgradeTo(8)
            Case "mnuDatabaseVersion8to9" : wp_UpgradeTo(9)
            Case "mnuDatabaseVersion9to10" : wp_UpgradeTo(10)
            Case "mnuCreatedatabase" : tsmOrg_CreateDatabase_Click(sender, e)
            Case "mnuLitetoLicense" : wp_ShowChild(objfrmLite2License)
            Case "mnuMigrateAccess2SQL" : wp_ShowChild(objfrmMigrateAccess2SQl)
            ' The two keys above are each handled on one line. This Case spans several lines
            ' because it builds its screen inline.
            Case "mnuSysadminUpdateLastNo"
                ' No ObjectForm variable: a new screen on every click, as Force Logout does.
                Dim lo_UpdateLastNo As New frmUpdateLastNo
                ' MdiParent is set before Show, so the window opens inside this form. No field
                ' keeps the reference, so repeated clicks open separate copies.
                lo_UpdateLastNo.MdiParent = Me
                lo_UpdateLastNo.Show()
            Case "mnuSysadminRunScript" : wp_ShowChild(go_frmRunScript)
            Case "mnuSysadminEncrypt" : wp_ShowChild(go_frmEncrypt)
            ' Help and exit
            Case "mnuHelpOnline" : tsmOrg_OnlineTutorialVideo_Click(sender, e)
            ' This key and mnuHelpFreeSoftware pass a fixed address string to wp_ProcessInfo. The
            ' neighbouring help keys call their own handlers instead.
            Case "mnuHelpGalbetiaIndia" : wp_ProcessInfo("http://www.galbetia.in/index.html?Source=EQMS_Exe")
            Case "mnuHelpGalbetia" : tsmOrg_Galbetia_Click(sender, e)
            Case "mnuHelpSalesTracker" : tsmOrg_GalbetiaEQMS_Click(sender, e)
            Case "mnuHelpFreeSoftware" : wp_ProcessInfo("http://www.galbetia.com/software-products/index.html?Source=EQMS_Exe")
            ' A comma list in Case matches either key, so both exit tools reach the same handler
            ' with the same sender and e.
            Case "mnuExit", "mnuWelcomeExit" : ExitToolStripMenuItem_Click(sender, e)
        End Select
    End Sub

    ''' <summary>
    ''' Opens a single-instance screen: while Frm is Nothing (each screen clears it when it closes) a
    ''' new one is made, told its scope by Scope, and shown as an MDI child; otherwise the open one
    ''' is brought forward maximized.
    ''' </summary>
    Private Sub wp_ShowChild(Of T As {Form, New})(ByRef Frm As T, Optional ByVal Scope As Action(Of T) = Nothing)
        ' The Try covers construction, the Scope callback and Show. An exception from any of them
        ' is shown and swallowed, so the caller cannot tell that the screen did not open.
        Try
            If IsNothing(Frm) Then
                ' Frm is ByRef, so this assignment writes straight into the caller's field before
                ' Scope and Show run. If Show then throws, the field still holds the form, and the
                ' next click takes the Else branch. New T compiles only because of the New
                ' constraint on T.
                Frm = New T
                ' Scope runs only for a newly created form. A screen that is already open keeps
                ' the scope it was given when it was created.
                If Scope IsNot Nothing Then Scope(Frm)
                Frm.MdiParent = Me
                Frm.Show()
            Else
                ' Activate comes first, then the window is forced to Maximized. A screen that the
                ' user had restored or minimised comes back maximised.
                Frm.Activate()
                Frm.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            ' All failures share one critical message box titled with the product name and
            ' carrying only ex.Message.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' One upgrade step to Dataversion, run only from the version just below it, as the other
    ''' upgrade handlers do.
    ''' </summary>
    Private Sub wp_UpgradeTo(ByVal Dataversion As Integer)
        Try
            ' The highest davID in DataVersion is taken as the current data version. The value is
            ' converted to Integer on assignment, and a failed query or conversion lands in the
            ' Catch.
            Dim l_Version As Integer = clsDataStore.Access.GetSingleValue("SELECT MAX(davID) AS MaxVerID FROM DataVersion ")
            ' Only an exact one-step gap runs the migration. For example, current 8 with target 9
            ' runs it, while current 7 with target 9 does not.
            If l_Version = Dataversion - 1 Then
                ' The wait cursor covers the migration. wp_StartMigration catches and shows its
                ' own errors, so the Arrow reset on the next line is still reached after a failed
                ' upgrade.
                Cursor = Cursors.WaitCursor
                wp_StartMigration(Dataversion)
                Cursor = Cursors.Arrow
            ElseIf l_Version >= Dataversion Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            Else
                ' The message names the next single step, not the requested target. For example,
                ' current 7 with target 10 asks for "From 7 To 8", so the user steps up one
                ' version at a time.
                MsgBox("Please first migrate From " & l_Version & " To " & l_Version + 1, MsgBoxStyle.Exclamation, "SalesTracker")
            End If
        Catch ex As Exception
            ' The cursor is reset here in case the failure came after the wait cursor was set. The
            ' error is then shown and not rethrown.
            Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
