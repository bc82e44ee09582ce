' Menu click handlers for the main MDI window. Each one opens a child form, opens a help document
' or web page, or runs a maintenance routine such as wp_BackUp or wp_Zap. Most child-form handlers
' keep one instance per menu in an ObjectForm field. When the field is Nothing they create the
' form, attach it to this window through MdiParent and show it; otherwise they bring the kept form
' forward. Other handlers give that job to wp_ShowChild, and some pass a setup action that sets
' CallingFrm, while the version handlers read the highest davID in DataVersion and pick a message
' or a wp_StartMigration call from it. Every handler with a Try shows any exception in a critical
' message box so it does not escape the event.
Option Strict Off
Option Explicit On

Imports System.Data.SqlClient
Imports Microsoft.Office.Interop
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Organization Admin"
    ''' <summary>
    ''' This is the pattern for the single-instance handlers below. The ObjectForm field is the only
    ''' record of the open form, so a second click reuses that form and never creates a second
    ''' child. MdiParent is set before Show, so the form opens inside this window.
    ''' </summary>
    Private Sub tsmOrg_Upload_Parameter_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmUploadParameter) Then
                ObjectForm.ObjFrmUploadParameter = New frmUploadParameter
                ObjectForm.ObjFrmUploadParameter.MdiParent() = Me
                ObjectForm.ObjFrmUploadParameter.Show()
            Else
                ' It is activated before maximizing, so the reused child comes forward inside the
                ' main window.
                ObjectForm.ObjFrmUploadParameter.Activate()
                ObjectForm.ObjFrmUploadParameter.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The wait cursor is set before wp_ProcessInfo is called and goes back to the arrow once the
    ''' call returns.
    ''' </summary>
    Private Sub tsmOrg_OnlineTutorialVideo_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_ProcessInfo("http://www.galbetia.com/EQMS/Video/Index.html")
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_ControlPanel_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' wp_ShowChild gets the form field with no setup action here, unlike the MIS and monthly
        ' report menus, which also pass one to set CallingFrm.
        wp_ShowChild(ObjFrmCpNew)
    End Sub
    Private Sub tsmOrg_CreateDatabase_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' This uses the same create-or-reuse rule as the upload parameter handler, with
            ' ObjFrmCreateDatabase as the kept instance.
            If IsNothing(ObjectForm.ObjFrmCreateDatabase) Then
                ObjectForm.ObjFrmCreateDatabase = New frmCreateDatabase()
                ObjectForm.ObjFrmCreateDatabase.MdiParent() = Me
                ObjectForm.ObjFrmCreateDatabase.Show()
            Else
                ObjectForm.ObjFrmCreateDatabase.Activate()
                ObjectForm.ObjFrmCreateDatabase.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_GettingStarted_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lsPath As String = String.Empty
        Try

            ' The help document is looked up in the Help folder under sl_ApplicationPath. Checking
            ' that the file exists gives a plain message when it is absent, instead of an error
            ' from the launch.
            lsPath = sl_ApplicationPath & "\Help\Getting started-EQMS.doc"
            If IO.File.Exists(lsPath) Then
                ' Starting a document path opens it in the program that Windows associates with
                ' its extension. Process.Start can return Nothing when no new process is started,
                ' hence the check. Dispose frees only the Process object and leaves the document
                ' open.
                Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(lsPath)
                If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
            Else
                MsgBox("Specified file not found", MsgBoxStyle.Critical, "SalesTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The two site menus differ only in the address they pass to wp_ProcessInfo. Both wrap the
    ''' call in the same wait-cursor change.
    ''' </summary>
    Private Sub tsmOrg_Galbetia_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        wp_ProcessInfo("http://www.galbetia.com?Source=EQMS_Exe")
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmOrg_GalbetiaEQMS_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        wp_ProcessInfo("http://www.galbetia.com/EQMS?Source=EQMS_Exe")
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmOrg_AttachBackup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' The attachment backup and restore menus call wp_DMS_Backup and wp_DMS_Restore, which
            ' are separate from the database backup pair below. Any exception they raise is shown
            ' here as a message.
            wp_DMS_Backup()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_AttachRestore_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            wp_DMS_Restore()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Backup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Database backup and restore go through wp_BackUp and wp_Restore; these handlers add
            ' only the error message.
            wp_BackUp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Restore_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            wp_Restore()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmRegisteredTo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' This uses the My.Forms default instance instead of an ObjectForm field and parents
            ' it to ow_Main rather than Me. My.Forms hands out a new instance once the previous
            ' one has been disposed, so reopening after a close needs no Nothing check.
            My.Forms.frmRegisterTo.MdiParent = ow_Main
            My.Forms.frmRegisterTo.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_INISetting_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' ObjFrmAdmin is not created in this handler. The code relies on wp_EditionINISettings
            ' to assign it, because the next line uses it, and if it is still Nothing that line
            ' throws into the catch below.
            If IsNothing(ObjFrmAdmin) Then
                wp_EditionINISettings()
                ObjFrmAdmin.MdiParent = Me
                ObjFrmAdmin.Show()
            Else
                ' Unlike most reuse branches, this one focuses the form and restores it to normal
                ' size instead of activating and maximizing it.
                ObjFrmAdmin.Focus()
                ObjFrmAdmin.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Upload_Product_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmUploadProduct) Then
                ' The product upload form is the class lblWarining. It is kept in
                ' ObjFrmUploadProduct under the same create-or-reuse rule.
                ObjectForm.ObjFrmUploadProduct = New lblWarining
                ObjectForm.ObjFrmUploadProduct.MdiParent() = Me
                ObjectForm.ObjFrmUploadProduct.Show()
            Else
                ObjectForm.ObjFrmUploadProduct.Activate()
                ObjectForm.ObjFrmUploadProduct.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Upload_Customer_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmUploadCustomer) Then
                ObjectForm.ObjFrmUploadCustomer = New frmUploadCustomer
                ObjectForm.ObjFrmUploadCustomer.MdiParent() = Me
                ObjectForm.ObjFrmUploadCustomer.Show()
            Else
                ObjectForm.ObjFrmUploadCustomer.Activate()
                ObjectForm.ObjFrmUploadCustomer.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Upload_Enquiry_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmUploadEnquiry_Org) Then
                ObjectForm.ObjFrmUploadEnquiry_Org = New frmUploadEnquiry
                ' CallingFrm is set before Show, so the form already has the value when its Load
                ' event runs. It is set only on first creation, so a reused instance keeps the
                ' value it was created with.
                ObjectForm.ObjFrmUploadEnquiry_Org.CallingFrm = "Organization"
                ObjectForm.ObjFrmUploadEnquiry_Org.MdiParent() = Me
                ObjectForm.ObjFrmUploadEnquiry_Org.Show()
            Else
                ObjectForm.ObjFrmUploadEnquiry_Org.Activate()
                ObjectForm.ObjFrmUploadEnquiry_Org.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Tax_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmTax) Then
                ObjectForm.ObjFrmTax = New frmTax
                ObjectForm.ObjFrmTax.MdiParent = Me
                ObjectForm.ObjFrmTax.Show()
            Else
                ObjectForm.ObjFrmTax.Activate()
                ObjectForm.ObjFrmTax.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Upgrade1to2_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub tsmOrg_Upgrade2to3_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub tsmOrg_Upgrade3to4_Click(ByVal sender As Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub tsmOrg_Zap_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            ' Button2 makes No the default answer, so pressing Enter at the prompt does not run
            ' wp_Zap. Only an explicit Yes runs it.
            If MessageBox.Show("Warning !!! This operation will delete all the data." & vbNewLine & "Are you sure you want to delete the data ?", "Zap Database", MessageBoxButtons.YesNo, _
                            MessageBoxIcon.Exclamation, MessageBoxDefaultButton.Button2) = DialogResult.Yes Then
                wp_Zap()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Aboutus_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "My Personal"
    Private Sub tsmMy_Followup_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        ' The personal follow-up view is its own kept instance, ObjFrmFollowUp_My, and the setup
        ' action marks it with CallingFrm set to "My".
        wp_ShowChild(ObjFrmFollowUp_My, Sub(f) f.CallingFrm = "My")
    End Sub
    Private Sub tsmMy_MIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' MIS has one kept instance per menu (objfrmMyMIS_My, objfrmMyMIS_Team and
        ' objfrmMyMIS_Org), and each is tagged with its own CallingFrm. This lets the personal,
        ' team and organization views be open at the same time.
        wp_ShowChild(objfrmMyMIS_My, Sub(f) f.CallingFrm = "My")
    End Sub
    Private Sub tsmMy_Dashboard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmMyDashboard) Then
                ObjectForm.ObjFrmMyDashboard = New frmMy_Dashboard
                ObjectForm.ObjFrmMyDashboard.MdiParent = Me
                ObjectForm.ObjFrmMyDashboard.Show()
            Else
                ObjectForm.ObjFrmMyDashboard.Activate()
                ObjectForm.ObjFrmMyDashboard.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Profile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmProfileRights) Then
                ObjectForm.ObjFrmProfileRights = New frmProfileRights
                ObjectForm.ObjFrmProfileRights.MdiParent = Me
                ObjectForm.ObjFrmProfileRights.Show()
            Else
                ObjectForm.ObjFrmProfileRights.Activate()
                ObjectForm.ObjFrmProfileRights.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmMy_UtilitySMS_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmSendSms) Then
                ObjectForm.ObjFrmSendSms = New frmSendSMS
                ObjectForm.ObjFrmSendSms.MdiParent = Me
                ' The organization SMS menu opens this same form with ORGENQUIRYLED_SMSDISPATCH. Each
                ' click sets the mode of the menu used, on reuse too.
                ObjectForm.ObjFrmSendSms.LoadSMS = g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                ObjectForm.ObjFrmSendSms.Show()
            Else
                ObjectForm.ObjFrmSendSms.LoadSMS = g_enmModule.MYENQUIRYLEAD_SMSDISPATCH
                ObjectForm.ObjFrmSendSms.Focus()
                ' On reuse, the shared SMS window is restored to normal size rather than
                ' maximized; the e-mail handlers do the same.
                ObjectForm.ObjFrmSendSms.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmMy_UtilityEmail_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmSendMail) Then
                ObjectForm.ObjFrmSendMail = New frmSendMail
                ObjectForm.ObjFrmSendMail.MdiParent = Me
                ' The organization e-mail menu opens this same form with ORGENQUIRYLED_EMAIL. Each click
                ' sets the mode of the menu used, on reuse too.
                ObjectForm.ObjFrmSendMail.LoadMail = g_enmModule.MYENQUIRYLEAD_EMAIL
                ObjectForm.ObjFrmSendMail.Show()
            Else
                ObjectForm.ObjFrmSendMail.LoadMail = g_enmModule.MYENQUIRYLEAD_EMAIL
                ObjectForm.ObjFrmSendMail.Focus()
                ObjectForm.ObjFrmSendMail.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmMy_Profile_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmMyProfile) Then
                ObjectForm.ObjFrmMyProfile = New frmMy_Profile
                ObjectForm.ObjFrmMyProfile.MdiParent = Me
                ObjectForm.ObjFrmMyProfile.Show()
            Else
                ObjectForm.ObjFrmMyProfile.Activate()
                ObjectForm.ObjFrmMyProfile.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmTM_TeamMIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Team MIS is its own kept instance, separate from the personal and organization ones, and
        ' is tagged "Team".
        wp_ShowChild(objfrmMyMIS_Team, Sub(f) f.CallingFrm = "Team")
    End Sub
    Private Sub tsmOrg_CurrentDatabaseVersion_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    ''' <summary>
    ''' This is the only handler in this file with a Handles clause, so it is wired to the timer
    ''' through the WithEvents field tmrReminder. Each tick calls wp_ShowReminder. The menu handlers
    ''' here have no Handles clause and run only once they are attached with AddHandler.
    ''' </summary>
    Private Sub tmrReminder_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrReminder.Tick
        wp_ShowReminder()
    End Sub
    Private Sub tsmOrg_Report_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmReports) Then
                ObjectForm.ObjFrmReports = New frmReports
                ' CallingFrm is "Organization" and is set only when the form is created, before
                ' Show.
                ObjectForm.ObjFrmReports.CallingFrm = "Organization"
                ObjectForm.ObjFrmReports.MdiParent = Me
                ObjectForm.ObjFrmReports.Show()
            Else
                ObjectForm.ObjFrmReports.Activate()
                ObjectForm.ObjFrmReports.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_MIS_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wp_ShowChild(objfrmMyMIS_Org, Sub(f) f.CallingFrm = "Organization")
    End Sub
    Private Sub tsmUpgradeFrom4To5_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim lsQuery As String
        Dim liCurVerID As Integer
        Try
            ' The highest davID in DataVersion is treated as the current data version.
            lsQuery = "SELECT MAX(davID) AS MaxVerID FROM DataVersion "
            ' Option Strict Off lets the value from GetSingleValue be assigned to Integer by
            ' implicit conversion. A value that cannot be converted throws and lands in the catch
            ' below.
            liCurVerID = clsDataStore.Access.GetSingleValue(lsQuery)
            ' Worked cases: if MAX(davID) is 4, the handler calls wp_StartMigration(5). Values 1,
            ' 2 or 3 only tell the user which earlier step to run first, and 5 reports that
            ' nothing is left to do. Any other value, such as 0 or 6, matches no branch, and the
            ' handler ends without a message.
            If liCurVerID = 1 Then
                MsgBox("Please first migrate From 1 To 2", MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf liCurVerID = 2 Then
                MsgBox("Please first migrate From 2 To 3", MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf liCurVerID = 3 Then
                Me.Cursor = Cursors.WaitCursor
                MsgBox("Please first migrate From 3 To 4", MsgBoxStyle.Exclamation, "SalesTracker")
                Me.Cursor = Cursors.Arrow
            ElseIf liCurVerID = 4 Then
                Me.Cursor = Cursors.WaitCursor
                ' The cursor goes back to the arrow only after wp_StartMigration returns, so it
                ' shows busy for the whole migration.
                wp_StartMigration(5)
                Me.Cursor = Cursors.Arrow
            ElseIf liCurVerID = 5 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
        Catch ex As Exception
            ' An exception can skip the cursor reset inside a branch, so the cursor is restored
            ' here before the message is shown.
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_SMS_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmSendSms) Then
                ObjectForm.ObjFrmSendSms = New frmSendSMS
                ObjectForm.ObjFrmSendSms.MdiParent = Me
                ' This shares ObjFrmSendSms with the personal SMS menu, which passes
                ' MYENQUIRYLEAD_SMSDISPATCH.
                ObjectForm.ObjFrmSendSms.LoadSMS = g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                ObjectForm.ObjFrmSendSms.Show()
            Else
                ObjectForm.ObjFrmSendSms.LoadSMS = g_enmModule.ORGENQUIRYLED_SMSDISPATCH
                ObjectForm.ObjFrmSendSms.Focus()
                ObjectForm.ObjFrmSendSms.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Email_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Try
            If IsNothing(ObjectForm.ObjFrmSendMail) Then
                ObjectForm.ObjFrmSendMail = New frmSendMail
                ObjectForm.ObjFrmSendMail.MdiParent = Me
                ' This shares ObjFrmSendMail with the personal e-mail menu, which passes
                ' MYENQUIRYLEAD_EMAIL.
                ObjectForm.ObjFrmSendMail.LoadMail = g_enmModule.ORGENQUIRYLED_EMAIL
                ObjectForm.ObjFrmSendMail.Show()
            Else
                ObjectForm.ObjFrmSendMail.LoadMail = g_enmModule.ORGENQUIRYLED_EMAIL
                ObjectForm.ObjFrmSendMail.Focus()
                ObjectForm.ObjFrmSendMail.WindowState = FormWindowState.Normal
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmiMyMonthlyReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Monthly reports follow the MIS layout: there are three kept instances for personal, team
        ' and organization, and each is tagged through CallingFrm by its setup action.
        wp_ShowChild(objfrmMonthlyReport_My, Sub(f) f.CallingFrm = "My")
    End Sub
    Private Sub tsmiTeamMonthlyReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wp_ShowChild(objfrmMonthlyReport_Team, Sub(f) f.CallingFrm = "Team")
    End Sub
    Private Sub tsmiOrgMonthlyReport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        wp_ShowChild(objfrmMonthlyReport_Org, Sub(f) f.CallingFrm = "Organization")
    End Sub
#End Region

#Region "Organization Admin Monthly"
    Private Sub tsmOrg_ControlPanel_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_CurrentDatabaseVersion_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim lsSql As String = String.Empty
        ' The version is held in a Short, so a MAX(davID) above 32767 would overflow the
        ' conversion and reach the catch below.
        Dim liCurrentDBVer As Short = 0
        Try
            lsSql = "SELECT MAX(davID) FROM Dataversion"
            liCurrentDBVer = clsDataStore.Access.GetSingleValue(lsSql)
            ' Concatenating with & turns the number into text; for example, version 4 is shown as
            ' "Current Data Version : 4".
            MsgBox("Current Data Version : " & liCurrentDBVer, MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmOrg_Upgrade1to2_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Dim lsQuery As String
        Dim liCurVerID As Integer
        Try
            lsQuery = "SELECT MAX(davID) AS MaxVerID FROM DataVersion "
            ' This is the same version lookup as the 4-to-5 upgrade. Only version 1 runs a
            ' migration, to 2. Versions 2 to 5 each report that the data is already newer, and any
            ' other value matches no branch and ends silently.
            liCurVerID = clsDataStore.Access.GetSingleValue(lsQuery)
            If liCurVerID = 1 Then
                Me.Cursor = Cursors.WaitCursor
                wp_StartMigration(2)
                Me.Cursor = Cursors.Arrow
            ElseIf liCurVerID = 2 Then
                MsgBox("Data version 2 is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            ElseIf liCurVerID = 3 Then
                MsgBox("Data version 3 is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            ElseIf liCurVerID = 4 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            ElseIf liCurVerID = 5 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

        Catch ex As Exception
            ' This restores the cursor in case the exception came from wp_StartMigration while the
            ' wait cursor was showing.
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
#End Region

End Class
