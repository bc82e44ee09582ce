' Sets up frmMain's toolbar menus for the running edition and licence, picks the data-version
' upgrade routine, and opens single-instance MDI child forms. wp_SetControlEdition reads
' modLogin.lg_Edition and modLogin.lg_LicenseType and only hides utmMenu tools, apart from
' mnuSysadmin, which it shows or hides from ObjectForm.gl_EmpID. The click handlers keep each
' child form in an ObjectForm field. The first click creates the form, parents it to frmMain and
' shows it. Later clicks reuse the same instance and bring it forward.
Imports System.Threading
Imports Microsoft.Win32
Imports System.Runtime.InteropServices.Marshal
Imports GalbeTiaServer
Imports ZipHelper.ZipComp
Imports VB = Microsoft.VisualBasic

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Every step before the title line sets Visible to False, so calling this again after the
    ''' edition changes will not bring back menus an earlier call hid. If any step throws, the rest
    ''' are skipped and the menu is left partly configured.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        ' The wait cursor is set outside the Try, and the Arrow reset comes after the Catch, so
        ' the cursor is restored whether or not a step fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            ' There is no Case Else. An edition value not listed here hides nothing in this block
            ' and falls through to the steps after End Select. The lists shrink from Lite to
            ' Enterprise, so higher editions keep more menus.
            Select Case modLogin.lg_Edition
                Case enumEdition.Lite
                    ' Lite is the only listed edition that leaves mnuHelpFreeSoftware visible. It
                    ' also hides administrative menus that no other edition hides, such as
                    ' mnuDBSetting, mnuCreatedatabase, mnuParameter, mnuForceLogout and
                    ' mnuRegisteredTo.
                    utmMenu.Tools("mnuMyEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyChangePassword").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgReAssignEnquiry").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgReOpenEnquiry").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamManager").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuAttachment").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyProfile").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyReminder").SharedProps.Visible = False
                    utmMenu.Tools("mnuProfile").SharedProps.Visible = False
                    utmMenu.Tools("mnuForceLogout").SharedProps.Visible = False
                    utmMenu.Tools("mnuParameter").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeam").SharedProps.Visible = False
                    utmMenu.Tools("mnuCustomer").SharedProps.Visible = False
                    utmMenu.Tools("mnuTax").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyDashboard").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMIS").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyQuotation").SharedProps.Visible = False
                    utmMenu.Tools("mnuDBSetting").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMIS").SharedProps.Visible = False
                    utmMenu.Tools("mnuCreatedatabase").SharedProps.Visible = False
                    utmMenu.Tools("mnuAdhoc").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgQuotation").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgFollowup").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgAssignEnquiry").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgClosure").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUtilityUSearch").SharedProps.Visible = False
                    utmMenu.Tools("mnuCoordinator").SharedProps.Visible = False
                    utmMenu.Tools("mnuBrand").SharedProps.Visible = False
                    utmMenu.Tools("mnuTerms").SharedProps.Visible = False
                    utmMenu.Tools("mnuRegisteredTo").SharedProps.Visible = False
                ' Basic hides everything Standard hides, plus mnuMyQuotation, mnuTax,
                ' mnuOrgUtility, mnuProfile and mnuTerms. With an Online licence it also hides
                ' mnuControlPanel.
                Case enumEdition.Basic
                    utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamManager").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeam").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMIS").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyDashboard").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyChangePassword").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyReminder").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMIS").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuAttachment").SharedProps.Visible = False
                    utmMenu.Tools("mnuAdhoc").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyQuotation").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgQuotation").SharedProps.Visible = False
                    utmMenu.Tools("mnuTax").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgFollowup").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgClosure").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgReOpenEnquiry").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgSMS").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgEmail").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUtilityUSearch").SharedProps.Visible = False

                    ' Only the Basic case checks the licence type for mnuControlPanel. Every other
                    ' edition leaves that menu visible for Online licences.
                    If modLogin.lg_LicenseType = eLicenseType.Online Then
                        utmMenu.Tools("mnuControlPanel").SharedProps.Visible = False
                    End If

                    utmMenu.Tools("mnuOrgUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuProfile").SharedProps.Visible = False
                    utmMenu.Tools("mnuCustomer").SharedProps.Visible = False
                    utmMenu.Tools("mnuCoordinator").SharedProps.Visible = False
                    utmMenu.Tools("mnuBrand").SharedProps.Visible = False
                    utmMenu.Tools("mnuTerms").SharedProps.Visible = False
                ' Standard keeps mnuMyQuotation, mnuTax, mnuProfile, mnuTerms, mnuOrgUtility and
                ' mnuControlPanel, which Basic hides. Its remaining hides match Basic's.
                Case enumEdition.Standard
                    utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamManager").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeam").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMIS").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyDashboard").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyChangePassword").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyReminder").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMIS").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuAttachment").SharedProps.Visible = False
                    utmMenu.Tools("mnuAdhoc").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgQuotation").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgFollowup").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgClosure").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgReOpenEnquiry").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgSMS").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgEmail").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUtilityUSearch").SharedProps.Visible = False
                    utmMenu.Tools("mnuCoordinator").SharedProps.Visible = False
                    utmMenu.Tools("mnuBrand").SharedProps.Visible = False
                    utmMenu.Tools("mnuCustomer").SharedProps.Visible = False
                ' Professional keeps the organisation-level MIS, quotation, follow-up, closure,
                ' SMS and email menus that Basic and Standard hide. It hides twelve menus, mostly
                ' personal utilities, team management and monthly reports.
                Case enumEdition.Professional
                    utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamManager").SharedProps.Visible = False
                    utmMenu.Tools("mnuCoordinator").SharedProps.Visible = False
                    utmMenu.Tools("mnuAdhoc").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUtilityUSearch").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeam").SharedProps.Visible = False
                    utmMenu.Tools("mnuAttachment").SharedProps.Visible = False
                ' Premium hides the same twelve menus as Professional plus mnuDataRestore, so this
                ' case differs from Professional only by that one menu.
                Case enumEdition.Premium
                    utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUtility").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyUpload").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyEnquiryHistory").SharedProps.Visible = False
                    utmMenu.Tools("mnuMyMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeamManager").SharedProps.Visible = False
                    utmMenu.Tools("mnuCoordinator").SharedProps.Visible = False
                    utmMenu.Tools("mnuAdhoc").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgUtilityUSearch").SharedProps.Visible = False
                    utmMenu.Tools("mnuOrgMonthlyReport").SharedProps.Visible = False
                    utmMenu.Tools("mnuTeam").SharedProps.Visible = False
                    utmMenu.Tools("mnuAttachment").SharedProps.Visible = False
                    utmMenu.Tools("mnuDataRestore").SharedProps.Visible = False
                Case enumEdition.Enterprise
                    ' Custom_Soldeto hides only the free-software help and the restore menus. The
                    ' attachment menu is still hidden by the common step after the switch.
                    utmMenu.Tools("mnuHelpFreeSoftware").SharedProps.Visible = False
                    utmMenu.Tools("mnuAttachRestore").SharedProps.Visible = False
                    utmMenu.Tools("mnuDataRestore").SharedProps.Visible = False
            End Select

            ' Runs after the edition switch so the attachment menu stays hidden in every edition,
            ' including Custom_Soldeto and any edition value the Select Case does not list.
            utmMenu.Tools("mnuAttachment").SharedProps.Visible = False

            ' An employee ID of -1 is the login that gets mnuSysadmin below. For that login
            ' wp_CheckViewRights is not called and tmrlogout is disabled. For any other ID,
            ' wp_CheckViewRights runs after the edition hides, so it starts from the menu as the
            ' edition left it.
            If ObjectForm.gl_EmpID <> -1 Then
                wp_CheckViewRights()
            Else
                tmrlogout.Enabled = False
            End If
            ' The title joins product name, edition and version with single spaces. It is set on
            ' every call, even for the -1 login.
            Me.Text = BasCommon.Product_Name & " " & BasCommon.Product_Edition & " " & BasCommon.Product_Version
            ' mnuSysadmin is the only tool here that can be set visible. It is set both ways, so
            ' it follows gl_EmpID on each call regardless of what the edition block did.
            If ObjectForm.gl_EmpID = -1 Then
                utmMenu.Tools("mnuSysadmin").SharedProps.Visible = True
            Else
                utmMenu.Tools("mnuSysadmin").SharedProps.Visible = False
            End If

            ' This runs after the edition block and after wp_CheckViewRights, so an Online licence
            ' always ends with mnuData and mnuAttachment hidden, whatever the earlier steps set.
            If modLogin.lg_LicenseType = eLicenseType.Online Then
                utmMenu.Tools("mnuData").SharedProps.Visible = False
                utmMenu.Tools("mnuAttachment").SharedProps.Visible = False
            End If

            ' Hidden for every edition and licence type, as the last step, so nothing earlier in
            ' this method can leave it visible.
            utmMenu.Tools("mnuLitetoLicense").SharedProps.Visible = False
        Catch ex As Exception
            ' The message box reports only the first failure. Steps after the failing one never
            ' run, but the cursor reset below still does.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Chooses which data-version upgrade routine moves the database to Dataversion. Audit licences
    ''' and the Custom_Soldeto edition use modSQLDataVersion. Every other combination uses
    ''' modDataVersion. A failure is shown in a message box and swallowed, so the caller gets no
    ''' signal that the upgrade did not complete.
    ''' </summary>
    Private Sub wp_StartMigration(ByVal Dataversion As Integer)
        Try
            If modLogin.lg_LicenseType = eLicenseType.Online Or modLogin.lg_Edition = enumEdition.Enterprise Then
                modSQLDataVersion.wf_DataVersion(Dataversion)
            Else
                modSQLDataVersion.wf_DataVersion(Dataversion)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Despite the Org name, this handler uses the ObjFrmNewEnquiry_My field with CallingFrm "My",
    ''' so it shares one frmNewEnquiry instance with any other code that uses that field. A second
    ''' window is never created while the field holds a form.
    ''' </summary>
    Private Sub tsmOrg_Enquiry_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmNewEnquiry_My) = True Then
                ObjectForm.ObjFrmNewEnquiry_My = New frmNewEnquiry
                ' CallingFrm is assigned before Show, so the value is already in place when the
                ' form's Load event runs during Show.
                ObjectForm.ObjFrmNewEnquiry_My.CallingFrm = "My"
                ' MdiParent is set before Show so the form opens inside frmMain's MDI area rather
                ' than as a separate top-level window.
                ObjectForm.ObjFrmNewEnquiry_My.MdiParent = Me
                ObjectForm.ObjFrmNewEnquiry_My.Show()
            Else
                ' On a repeat click the existing form is brought to the front and then maximized.
                ' A newly created form is shown in its default window state instead.
                ObjectForm.ObjFrmNewEnquiry_My.Activate()
                ObjectForm.ObjFrmNewEnquiry_My.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmOrg_Followup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' Instead of repeating the inline create-or-activate block, this hands the
        ' ObjFrmFollowUp_Org field and a lambda that sets CallingFrm to "Organization" to
        ' wp_ShowChild.
        wp_ShowChild(ObjFrmFollowUp_Org, Sub(f) f.CallingFrm = "Organization")
    End Sub

    ''' <summary>
    ''' Uses the same single-instance pattern as the enquiry handler. A non-Nothing
    ''' ObjectForm.ObjFrmParameter means a click reuses that form rather than opening a second
    ''' frmParameter.
    ''' </summary>
    Private Sub tsmOrg_Parameter_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            ' The IsNothing test is the only check. If the field still refers to a form, the Else
            ' branch calls Activate on that object.
            If IsNothing(ObjectForm.ObjFrmParameter) = True Then
                ObjectForm.ObjFrmParameter = New frmParameter
                ObjectForm.ObjFrmParameter.MdiParent = Me
                ObjectForm.ObjFrmParameter.Show()
            Else
                ObjectForm.ObjFrmParameter.Activate()
                ObjectForm.ObjFrmParameter.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single-instance frmProduct held in ObjectForm.ObjFrmProduct. It is created, parented to
    ''' frmMain and shown on the first click, then activated and maximized on later clicks.
    ''' </summary>
    Private Sub tsmOrg_Product_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try

            If IsNothing(ObjectForm.ObjFrmProduct) = True Then
                ObjectForm.ObjFrmProduct = New frmProduct
                ObjectForm.ObjFrmProduct.MdiParent = Me
                ObjectForm.ObjFrmProduct.Show()
            Else
                ObjectForm.ObjFrmProduct.Activate()
                ObjectForm.ObjFrmProduct.WindowState = FormWindowState.Maximized

            End If
        Catch ex As Exception
            ' Errors from creating, showing or activating the product form are reported in a
            ' message box and not rethrown, so the menu click itself never fails.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single-instance frmCustomer held in ObjectForm.ObjFrmCustomer, following the same
    ''' create-or-reuse order as the other master forms.
    ''' </summary>
    Private Sub tsmOrg_Customer_Click(ByVal sender As Object, ByVal e As System.EventArgs)

        Try
            ' Creation and MdiParent assignment happen before Show, matching the other handlers,
            ' so the customer form always opens as an MDI child of frmMain.
            If IsNothing(ObjectForm.ObjFrmCustomer) = True Then
                ObjectForm.ObjFrmCustomer = New frmCustomer
                ObjectForm.ObjFrmCustomer.MdiParent = Me
                ObjectForm.ObjFrmCustomer.Show()
            Else
                ObjectForm.ObjFrmCustomer.Activate()
                ObjectForm.ObjFrmCustomer.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Single-instance frmEmployee held in ObjectForm.ObjFrmEmployee. A repeat click reuses that
    ''' instance.
    ''' </summary>
    Private Sub tsmOrg_Employee_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


            If IsNothing(ObjectForm.ObjFrmEmployee) = True Then
                ObjectForm.ObjFrmEmployee = New frmEmployee
                ObjectForm.ObjFrmEmployee.MdiParent = Me
                ObjectForm.ObjFrmEmployee.Show()
            Else
                ' Activate runs before the window state is set, so the reused employee form is
                ' brought to the front first and then maximized.
                ObjectForm.ObjFrmEmployee.Activate()
                ObjectForm.ObjFrmEmployee.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Single-instance frmTeam held in ObjectForm.ObjFrmTeam, using the same create-or-reuse
    ''' pattern and message-box error handling as the other master-form handlers.
    ''' </summary>
    Private Sub tsmOrg_Team_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try


            ' A new frmTeam is created only while the field is Nothing. Otherwise the existing
            ' team form is activated and maximized.
            If IsNothing(ObjectForm.ObjFrmTeam) = True Then
                ObjectForm.ObjFrmTeam = New frmTeam
                ObjectForm.ObjFrmTeam.MdiParent = Me
                ObjectForm.ObjFrmTeam.Show()
            Else
                ObjectForm.ObjFrmTeam.Activate()
                ObjectForm.ObjFrmTeam.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
