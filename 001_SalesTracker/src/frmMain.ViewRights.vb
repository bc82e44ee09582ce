Imports System.Data.SqlClient
Imports System.Windows.Forms
Imports Infragistics.Win.UltraWinToolbars


Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Decides which tools in utmMenu the current user can use. It first disables every tool, then
    ''' re-enables a fixed set that every profile gets. Next it reads the ProfileRights rows for
    ''' ObjectForm.gl_ProfileID and enables the tool tied to each module whose prCanView is true.
    ''' Rights can only switch tools on, so a tool stays off unless a fixed line or a true row
    ''' enables it. Any exception is shown in a message box and not rethrown, so the caller carries
    ''' on with whatever state the menu reached.
    ''' </summary>
    Public Sub wp_CheckViewRights()
        Dim l_blnCanView As Boolean
        Dim l_dtProfileRights As New DataTable
        Dim l_drProfileRA As DataRow
        Dim l_intCounter As Integer = 0
        Dim l_intMenu As Integer
        Dim l_lngModuleID As Long
        Dim l_strSql As String
        Try
            ' Every call starts from all tools disabled, so a second call (for example after the
            ' profile changes) does not keep tools that the previous profile's rights enabled. The
            ' loop runs by index over the whole Tools collection, so tools that are never named
            ' below also end up disabled.
            For l_intMenu = 0 To utmMenu.Tools.Count - 1
                utmMenu.Tools(l_intMenu).SharedProps.Enabled = False
            Next
            ' From here to the edition check, tools are enabled for every profile regardless of
            ' its ProfileRights rows. Each tool is looked up by its key. If a lookup throws, the
            ' catch at the end runs, and every tool after that point keeps the disabled state set
            ' by the loop above.
            utmMenu.Tools("mnuMy").SharedProps.Enabled = True
            utmMenu.Tools("mnuTeamManager").SharedProps.Enabled = True
            utmMenu.Tools("mnuOrganization").SharedProps.Enabled = True
            utmMenu.Tools("mnuMaster").SharedProps.Enabled = True
            utmMenu.Tools("mnuAdmin").SharedProps.Enabled = True
            utmMenu.Tools("mnuSetting").SharedProps.Enabled = True
            utmMenu.Tools("mnuData").SharedProps.Enabled = True
            utmMenu.Tools("mnuSysadmin").SharedProps.Enabled = True
            utmMenu.Tools("mnuHelp").SharedProps.Enabled = True
            ' Enable Online help menu
            utmMenu.Tools("mnuHelpOnline").SharedProps.Enabled = True
            utmMenu.Tools("mnuHelpGalbetiaIndia").SharedProps.Enabled = True
            utmMenu.Tools("mnuHelpGalbetia").SharedProps.Enabled = True
            utmMenu.Tools("mnuHelpSalesTracker").SharedProps.Enabled = True
            utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Enabled = True
            utmMenu.Tools("mnuExit").SharedProps.Enabled = True
            utmMenu.Tools("mnuUserIcon").SharedProps.Enabled = True
            utmMenu.Tools("mnuUserName").SharedProps.Enabled = True
            utmMenu.Tools("mnuMyReports").SharedProps.Enabled = True
            utmMenu.Tools("mnuMyUtility").SharedProps.Enabled = True
            utmMenu.Tools("mnuMyUpload").SharedProps.Enabled = True
            utmMenu.Tools("mnuTeamReports").SharedProps.Enabled = True
            utmMenu.Tools("mnuOrgReports").SharedProps.Enabled = True
            utmMenu.Tools("mnuOrgUtility").SharedProps.Enabled = True
            utmMenu.Tools("mnuOrgUpload").SharedProps.Enabled = True
            utmMenu.Tools("mnuTeamUpload").SharedProps.Enabled = True
            utmMenu.Tools("mnuAttachment").SharedProps.Enabled = True
            utmMenu.Tools("mnuAdhoc").SharedProps.Enabled = True
            utmMenu.Tools("mnuReports").SharedProps.Enabled = True
            utmMenu.Tools("mnuWelcome").SharedProps.Enabled = True
            utmMenu.Tools("mnuWelcomeExit").SharedProps.Enabled = True
            ' The reminder tool is enabled only for the Professional, Premium and Enterprise
            ' editions, and both branches do the same thing. Any other edition matches no case, so
            ' the tool stays disabled. No ProfileRights row can turn it on later, because no
            ' module case below handles mnuMyReminder.
            Select Case modLogin.lg_Edition
                Case enumEdition.Professional, enumEdition.Premium
                    utmMenu.Tools("mnuMyReminder").SharedProps.Enabled = True
                Case enumEdition.Enterprise
                    utmMenu.Tools("mnuMyReminder").SharedProps.Enabled = True
            End Select
            ' These three are enabled for every edition and every profile. They do not depend on
            ' the edition check above it.
            utmMenu.Tools("mnuTeamUtility").SharedProps.Enabled = True
            utmMenu.Tools("mnuCoordinator").SharedProps.Enabled = True
            utmMenu.Tools("mnuCoordinatorReports").SharedProps.Enabled = True
            ' Each returned row pairs a module ID with its view flag for this profile. The profile
            ' ID is joined into the SQL text as it stands. If the query returns no rows, the loop
            ' below does nothing, and only the fixed tools above remain enabled.
            l_strSql = "SELECT modID, prCanView from ProfileRights WHERE profID = " & ObjectForm.gl_ProfileID
            l_dtProfileRights = SalesTracker.clsDataStore.Access.FillStatement(l_strSql)
            ' Rows are read through l_intCounter rather than through l_drProfileRA. The counter
            ' starts at 0 and rises once at the end of each pass, so for the nth row of the For
            ' Each it equals n. The two stay aligned as long as the table is not changed inside
            ' the loop.
            For Each l_drProfileRA In l_dtProfileRights.Rows
                ' modID is converted implicitly to Long and prCanView to Boolean. A null in either
                ' column fails the conversion and jumps to the catch, so the rights in that row
                ' and in every later row are not applied.
                l_lngModuleID = l_dtProfileRights.Rows(l_intCounter).Item("modID")
                l_blnCanView = l_dtProfileRights.Rows(l_intCounter).Item("prCanView")
                ' Each module ID matches at most one Case, and an ID that matches none is ignored.
                ' A true flag only ever sets Enabled to True, never to False. So if a profile has
                ' two rows for the same module, one true and one false, the tool ends enabled
                ' whatever order the rows come in.
                Select Case l_lngModuleID
                    Case g_enmModule.PARAMETER
                        ' Every Case below follows this pattern: one module maps to one tool, and
                        ' that tool is enabled only when the flag is true. A false flag leaves the
                        ' tool disabled from the first loop.
                        If l_blnCanView Then utmMenu.Tools("mnuParameter").SharedProps.Enabled = True
                    Case g_enmModule.EMPLOYEE
                        If l_blnCanView Then utmMenu.Tools("mnuEmployee").SharedProps.Enabled = True
                    Case g_enmModule.TEAM
                        If l_blnCanView Then utmMenu.Tools("mnuTeam").SharedProps.Enabled = True
                    Case g_enmModule.PRODUCT
                        ' Show Product Icon based on profile rights
                        If l_blnCanView Then utmMenu.Tools("mnuProduct").SharedProps.Enabled = True

                    Case g_enmModule.BRAND
                        If l_blnCanView Then utmMenu.Tools("mnuBrand").SharedProps.Enabled = True
                    Case g_enmModule.TERMS
                        If l_blnCanView Then utmMenu.Tools("mnuTerms").SharedProps.Enabled = True
                    Case g_enmModule.CUSTOMER
                        If l_blnCanView Then utmMenu.Tools("mnuCustomer").SharedProps.Enabled = True
                    Case g_enmModule.TAX
                        If l_blnCanView Then utmMenu.Tools("mnuTax").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_VIEW
                        If l_blnCanView Then utmMenu.Tools("mnuOrgEnquiryLead").SharedProps.Enabled = True
                    ' This Case has an empty body, as do the Cases for ORGENQUIRYLEAD_UPLOAD,
                    ' TEAMLEAD, MYENQUIRYLEAD_UPLOAD and ADHOCREPORT. Visual Basic does not fall
                    ' through to the next Case, so a row for ORGENQUIRYLEAD_ADD does not enable
                    ' the assign tool below. These modules change nothing in the menu.
                    Case g_enmModule.ORGENQUIRYLEAD_ADD
                    Case g_enmModule.ORGENQUIRYLEAD_ASSIGN
                        If l_blnCanView Then utmMenu.Tools("mnuOrgAssignEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_FOLLOWUP
                        If l_blnCanView Then utmMenu.Tools("mnuOrgFollowUp").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_CLOSURE
                        If l_blnCanView Then utmMenu.Tools("mnuOrgClosure").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_REASSIGN
                        If l_blnCanView Then utmMenu.Tools("mnuOrgReAssignEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_REOPEN
                        If l_blnCanView Then utmMenu.Tools("mnuOrgReOpenEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_UPLOAD
                    Case g_enmModule.MYQUOTATION
                        If l_blnCanView Then utmMenu.Tools("mnuMyQuotation").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD
                    Case g_enmModule.ORGENQUIRYLEAD_UPLOADPRODUCT
                        If l_blnCanView Then utmMenu.Tools("mnuOrgUploadProduct").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_UPLOADBRAND
                        If l_blnCanView Then utmMenu.Tools("mnuOrgUploadBrand").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_UPLOADCUSTOMER
                        If l_blnCanView Then utmMenu.Tools("mnuOrgUploadCustomer").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_UPLOADENQUIRY
                        If l_blnCanView Then utmMenu.Tools("mnuOrgUploadEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEAD_UPLOADPARAMETER
                        If l_blnCanView Then utmMenu.Tools("mnuOrgUploadParameter").SharedProps.Enabled = True
                    Case g_enmModule.DATABASEBACKUP
                        ' Database backup, database restore, attachment backup and attachment
                        ' restore are four separate modules. A profile can therefore be granted
                        ' any one of them without the others.
                        If l_blnCanView Then utmMenu.Tools("mnuDataBackup").SharedProps.Enabled = True
                    Case g_enmModule.DATABASERESTORE
                        If l_blnCanView Then utmMenu.Tools("mnuDataRestore").SharedProps.Enabled = True
                    Case g_enmModule.ATTACHBACKUP
                        If l_blnCanView Then utmMenu.Tools("mnuAttachBackup").SharedProps.Enabled = True
                    Case g_enmModule.ATTACHRESTORE
                        If l_blnCanView Then utmMenu.Tools("mnuAttachRestore").SharedProps.Enabled = True
                    Case g_enmModule.PROFILE
                        If l_blnCanView Then utmMenu.Tools("mnuProfile").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEADREPORT
                        ' This one right enables two tools, mnuOrgReport and mnuOrgUtilityUSearch.
                        ' No other Case enables mnuOrgUtilityUSearch, so without a true row for
                        ' this module it stays disabled.
                        If l_blnCanView Then
                            utmMenu.Tools("mnuOrgReport").SharedProps.Enabled = True
                            utmMenu.Tools("mnuOrgUtilityUSearch").SharedProps.Enabled = True
                        End If
                    Case g_enmModule.MYENQUIRYLEADREPORT
                        ' The inner Select has only Case Else, so every edition takes the same
                        ' branch. The result depends on prCanView alone.
                        Select Case modLogin.lg_Edition
                            Case Else
                                If l_blnCanView Then utmMenu.Tools("mnuMyReport").SharedProps.Enabled = True
                        End Select
                    Case g_enmModule.MYENQUIRYLEAD_ADD
                        If l_blnCanView Then utmMenu.Tools("mnuMyEnquiryLead").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_UPLOAD
                    Case g_enmModule.MYENQUIRYLEAD_CHANGEPASSWORD
                        If l_blnCanView Then utmMenu.Tools("mnuMyChangePassword").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_REGISTEREDTO
                        If l_blnCanView Then utmMenu.Tools("mnuRegisteredTo").SharedProps.Enabled = True
                    ' These three case labels spell their prefix ORGENQUIRYLED_, and they must
                    ' match the g_enmModule member names exactly as those are written.
                    Case g_enmModule.ORGENQUIRYLED_ENQUIRYHISTORY
                        If l_blnCanView Then utmMenu.Tools("mnuOrgEnquiryHistory").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLED_EMAIL
                        If l_blnCanView Then utmMenu.Tools("mnuOrgEmail").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                        If l_blnCanView Then utmMenu.Tools("mnuOrgSMS").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_FOLLOWUP
                        If l_blnCanView Then utmMenu.Tools("mnuMyFollowUp").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_CLOSURE
                        If l_blnCanView Then utmMenu.Tools("mnuMyClosure").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_UTILITY_MIS
                        If l_blnCanView Then utmMenu.Tools("mnuMyMIS").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_ENQUIRYHISTORY
                        If l_blnCanView Then utmMenu.Tools("mnuMyEnquiryHistory").SharedProps.Enabled = True

                    Case g_enmModule.MYENQUIRYLEAD_DASHBOARD
                        If l_blnCanView Then utmMenu.Tools("mnuMyDashboard").SharedProps.Enabled = True

                    Case g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                        If l_blnCanView Then utmMenu.Tools("mnuMySMS").SharedProps.Enabled = True

                    Case g_enmModule.MYENQUIRYLEAD_EMAIL
                        If l_blnCanView Then utmMenu.Tools("mnuMyEmail").SharedProps.Enabled = True

                    Case g_enmModule.COMPANY_PROFILE
                        If l_blnCanView Then utmMenu.Tools("mnuMyProfile").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD_CLOSURE
                        If l_blnCanView Then utmMenu.Tools("mnuTeamClosure").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD_ASSIGNENQUIRY
                        If l_blnCanView Then utmMenu.Tools("mnuTeamAssignEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD_REASSIGNENQUIRY
                        If l_blnCanView Then utmMenu.Tools("mnuTeamReAssignEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD_REOPENENQUIRY
                        If l_blnCanView Then utmMenu.Tools("mnuTeamReOpenEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEADREPORT
                        If l_blnCanView Then utmMenu.Tools("mnuTeamReport").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD_UTILITY_MIS
                        If l_blnCanView Then utmMenu.Tools("mnuTeamMIS").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEAD_UTILITY_ENQUIRYHISTORY
                        If l_blnCanView Then utmMenu.Tools("mnuTeamEnquiryHistory").SharedProps.Enabled = True
                    Case g_enmModule.ADHOCREPORT
                    Case g_enmModule.ADHOCREPORT_UTILITY_ENQUIRYHISTORY
                        If l_blnCanView Then utmMenu.Tools("mnuAdhocEnquiryHistory").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEADREPORT_MIS
                        If l_blnCanView Then utmMenu.Tools("mnuOrgMIS").SharedProps.Enabled = True
                    Case g_enmModule.CONTROLPANEL
                        If l_blnCanView Then utmMenu.Tools("mnuControlPanel").SharedProps.Enabled = True
                    Case g_enmModule.CREATEDATABASE
                        If l_blnCanView Then utmMenu.Tools("mnuCreatedatabase").SharedProps.Enabled = True
                    Case g_enmModule.UPGRADEDATABASE
                        ' This one right enables three tools at once: mnuUpgradeDatabaseVersion,
                        ' mnuSysadminRunScript and mnuSysadminEncrypt. No other Case enables any
                        ' of them, so without a true row for this module all three stay disabled.
                        If l_blnCanView Then
                            utmMenu.Tools("mnuUpgradeDatabaseVersion").SharedProps.Enabled = True
                            utmMenu.Tools("mnuSysadminRunScript").SharedProps.Enabled = True
                            utmMenu.Tools("mnuSysadminEncrypt").SharedProps.Enabled = True
                        End If
                    Case g_enmModule.TEAMLEAD_DASHBOARD
                        If l_blnCanView Then utmMenu.Tools("mnuTeamDashboard").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_UPLOADENQUIRY
                        If l_blnCanView Then utmMenu.Tools("mnuMyUploadEnquiry").SharedProps.Enabled = True
                    Case g_enmModule.MYENQUIRYLEAD_UTILITY_MONTHLYREPORT
                        If l_blnCanView Then utmMenu.Tools("mnuMyMonthlyReport").SharedProps.Enabled = True
                    Case g_enmModule.TEAMLEADREPORT_MONTHLYREPORT
                        If l_blnCanView Then utmMenu.Tools("mnuTeamMonthlyReport").SharedProps.Enabled = True
                    Case g_enmModule.ORGENQUIRYLEADREPORT_MONTHLYREPORT
                        If l_blnCanView Then utmMenu.Tools("mnuOrgMonthlyReport").SharedProps.Enabled = True

                    Case g_enmModule.ADMIN_FORCELOGOUT
                        If l_blnCanView Then utmMenu.Tools("mnuForceLogout").SharedProps.Enabled = True

                    Case g_enmModule.ORGENQUIRYLEAD_QUOTATION
                        If l_blnCanView Then utmMenu.Tools("mnuOrgQuotation").SharedProps.Enabled = True

                    Case g_enmModule.DBSETTING
                        If l_blnCanView Then utmMenu.Tools("mnuDBSetting").SharedProps.Enabled = True

                    Case g_enmModule.ORGENQUIRYLEAD_REPORTDASHBOARD
                        If l_blnCanView Then utmMenu.Tools("mnuOrgReportDashboard").SharedProps.Enabled = True

                    ' The coordinator item tools are enabled only by their own rows.
                    ' mnuCoordinator and mnuCoordinatorReports were already enabled above for
                    ' every profile, so those two stay usable even when none of the items below is
                    ' granted.
                    Case g_enmModule.COORDINATORLEADS
                        If l_blnCanView Then utmMenu.Tools("mnuCoordinatorLeads").SharedProps.Enabled = True

                    Case g_enmModule.COORDINATORFOLLOWUP
                        If l_blnCanView Then utmMenu.Tools("mnuCoordinatorFollowup").SharedProps.Enabled = True

                    Case g_enmModule.COORDINATORCCLOSURE
                        If l_blnCanView Then utmMenu.Tools("mnuCoordinatorClosure").SharedProps.Enabled = True

                    Case g_enmModule.COORDINATORREPORT
                        If l_blnCanView Then utmMenu.Tools("mnuCoordinatorReportsReport").SharedProps.Enabled = True

                    ' Each of these team tools likewise needs its own row. mnuTeamUtility and
                    ' mnuTeamUpload are enabled for everyone above, but the tools matched here are
                    ' not.
                    Case g_enmModule.TEAMLEAD_LEADS
                        If l_blnCanView Then utmMenu.Tools("mnuTeamLeads").SharedProps.Enabled = True

                    Case g_enmModule.TEAMLEAD_FOLLOWUP
                        If l_blnCanView Then utmMenu.Tools("mnuTeamFollowup").SharedProps.Enabled = True

                    Case g_enmModule.ADHOCREPORT_MIS
                        If l_blnCanView Then utmMenu.Tools("mnuAdhocReportsReport").SharedProps.Enabled = True

                    Case g_enmModule.COORDINATOR_QUOTATION
                        If l_blnCanView Then utmMenu.Tools("mnuCoordinatorQuotation").SharedProps.Enabled = True

                    Case g_enmModule.TEAMLEAD_QUOTATION
                        If l_blnCanView Then utmMenu.Tools("mnuTeamQuotation").SharedProps.Enabled = True

                    Case g_enmModule.COORDINATORREPORT_MIS
                        If l_blnCanView Then utmMenu.Tools("mnuCoordinatorReportsMIS").SharedProps.Enabled = True

                    Case g_enmModule.TEAMLEAD_LEADSUPLOAD
                        If l_blnCanView Then utmMenu.Tools("mnuTeamUploadLeads").SharedProps.Enabled = True

                    Case g_enmModule.ADHOCREPORT_REPORTS
                        If l_blnCanView Then utmMenu.Tools("mnuAdhocReportsMIS").SharedProps.Enabled = True

                    Case g_enmModule.MYUTILITY_REASSIGN
                        If l_blnCanView Then utmMenu.Tools("mnuMyUtilityReAssign").SharedProps.Enabled = True

                    Case g_enmModule.MYUTILITY_REOPEN
                        If l_blnCanView Then utmMenu.Tools("mnuMyUtilityReOpen").SharedProps.Enabled = True

                End Select
                ' The counter advances once per row, including rows whose module matched no Case
                ' or whose flag was false. This keeps it aligned with the For Each.
                l_intCounter = l_intCounter + 1
            Next
            ' These assignments only reset locals. Assigning Nothing gives 0 for the Long and
            ' False for the Boolean. None of them changes any menu state.
            l_strSql = Nothing
            l_dtProfileRights = Nothing
            l_lngModuleID = Nothing
            l_blnCanView = Nothing
            l_drProfileRA = Nothing
            l_lngModuleID = Nothing
            l_blnCanView = Nothing
        Catch ex As Exception
            ' The exception is not rethrown, so this message is the only sign of the failure.
            ' Tools handled before the error keep the state they reached. For example, if the
            ' fifth row fails, the fixed tools and the rights from the first four rows are
            ' applied, and the rest are not.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

End Class
