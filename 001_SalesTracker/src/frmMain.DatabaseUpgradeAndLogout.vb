' Menu and timer handlers on the main MDI form. The upgrade items read the highest davID from
' DataVersion, then either call wp_StartMigration with the next version number or say which
' upgrade must come first. Other items open child forms, and a timer ends the application once the
' session ID stored for this employee no longer matches this client's gs_SessionID. Each migration
' click moves the database forward by at most one version, so reaching a later version can take
' several clicks. Every handler except the My-quotation item catches its own exceptions and shows
' them in a SalesTracker message box, and the upgrade handlers also restore the arrow cursor when
' they do.
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports System.Threading
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs wp_StartMigration(3) only when the current version is exactly 2. Versions 1, 3, 4 and 5
    ''' get a message, and any other value, such as 0 or 6, falls through with no message at all.
    ''' </summary>
    Private Sub tsmOrg_Upgrade2to3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim l_Version As Integer
            Dim l_qstr As String
            l_qstr = "SELECT MAX(davID) AS MaxVerID FROM DataVersion "
            ' The query result is converted to Integer on assignment, so a failure in the query or
            ' in that conversion goes to the Catch below.
            l_Version = clsDataStore.Access.GetSingleValue(l_qstr)
            If l_Version = 1 Then
                MsgBox(("Please first migrate From 1 To 2"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 2 Then
                ' The wait cursor is set only around the migration call; if that call throws, the
                ' Catch puts the arrow back.
                Cursor = Cursors.WaitCursor
                wp_StartMigration(3)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 3 Then
                MsgBox("Data version 3 is already updated !", MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 4 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 5 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Uses the same version check as the 2-to-3 item but acts only on version 3, migrating it to
    ''' 4. Versions 1 and 2 are told which step to run first, and version 6 or higher gets no
    ''' message.
    ''' </summary>
    Private Sub tsmOrg_Upgrade3to4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim l_Version As Integer
            Dim l_qstr As String
            l_qstr = "SELECT MAX(davID) AS MaxVerID FROM DataVersion "
            l_Version = clsDataStore.Access.GetSingleValue(l_qstr)

            If l_Version = 1 Then
                MsgBox(("Please first migrate From 1 To 2"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 2 Then
                MsgBox(("Please first migrate From 2 To 3"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 3 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(4)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 4 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 5 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If
        Catch ex As Exception
            Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmMyReports_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' The lambda sets CallingFrm to "My" on the report form handed to it by wp_ShowChild.
            wp_ShowChild(ObjFrmReport_My, Sub(f) f.CallingFrm = "My")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiQuotation_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The initializer tags the quotation form with frmQuotation.CallingMenuList.My.
        wp_ShowChild(ObjfrmMy_Quotation, Sub(f) f.CallingMenu = frmQuotation.CallingMenuList.My)
    End Sub


    Private Sub tsmiCreateDatabase_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Keeps at most one create-database window through ObjFrmCreateDatabase. The first
            ' click builds it as an MDI child, and later clicks bring the existing window forward
            ' and maximize it.
            If IsNothing(ObjFrmCreateDatabase) Then
                ObjFrmCreateDatabase = New frmCreateDatabase
                ObjFrmCreateDatabase.MdiParent = Me
                ObjFrmCreateDatabase.Show()
            Else
                ObjFrmCreateDatabase.Activate()
                ObjFrmCreateDatabase.WindowState = FormWindowState.Maximized
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiQuotation_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub tsmiWizard_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' Shows the VB default instance of frmWizard rather than a new object, and does not
            ' make it an MDI child.
            frmWizard.Show()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub tsmiforcelogout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' A fresh frmForceLogin is created on every click, so several can be open at once,
            ' each as an MDI child.
            Dim forcelogout As New frmForceLogin
            forcelogout.MdiParent = Me
            forcelogout.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Polls the session check on each tick. If the usrSessionID stored for gl_EmpID differs from
    ''' gs_SessionID, this session has been replaced by another login or by a forced logout, and the
    ''' application exits.
    ''' </summary>
    Private Sub tmrlogout_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrlogout.Tick
        Try
            Dim l_qstr As String = " SELECT usrSessionID From Employee Where empId = " & gl_EmpID
            Dim l_result As String = clsDataStore.Access.GetSingleValue(l_qstr)

            If l_result <> gs_SessionID Then
                ' IsLive only changes the wording: outside live mode the message also shows both
                ' session IDs for diagnosis.
                If clsApp.Application.IsLive = True Then
                    ' The timer is stopped before the modal message box appears, so later ticks
                    ' cannot raise the same alert again while the box is open.
                    tmrlogout.Enabled = False
                    MsgBox("You login has been terminated, possible cause" & vbCrLf & _
                            "- Administrator may have terminated (Forced logout) your session." & vbCrLf & _
                            "- Another user may have logged in using same login id.", MsgBoxStyle.Critical, "SalesTracker")
                    Application.Exit()
                Else
                    tmrlogout.Enabled = False
                    MsgBox("You login has been terminated, possible cause" & vbCrLf & _
                            "- Administrator may have terminated (Forced logout) your session." & vbCrLf & _
                            "- Another user may have logged in using same login id." & vbCrLf & _
                            "DB Session ID:" & l_result & vbCrLf & _
                            "Session ID: " & gs_SessionID, MsgBoxStyle.Critical, "SalesTracker")
                    Application.Exit()
                End If
            End If
        Catch ex As Exception
            ' Stopping the timer here keeps a lasting failure, such as a query that keeps
            ' throwing, from showing an error on every tick. Session checking then stays off for
            ' the rest of the run.
            tmrlogout.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Takes exactly one step per click from the current version: 3 goes to 4, 4 to 5, and 5 to 6.
    ''' For example, a database at version 3 needs three clicks to reach 6. Versions 1 and 2 must
    ''' first use the earlier upgrade items, and values above 6 get no message.
    ''' </summary>
    Private Sub tsmupgradedatabase5to6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim l_Version As Integer
            Dim l_qstr As String
            l_qstr = "SELECT MAX(davID) AS MaxVerID FROM DataVersion "
            l_Version = clsDataStore.Access.GetSingleValue(l_qstr)

            If l_Version = 1 Then
                MsgBox(("Please first migrate From 1 To 2"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 2 Then
                MsgBox(("Please first migrate From 2 To 3"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 3 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(4)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 4 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(5)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 5 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(6)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 6 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Extends the same one-step ladder up to version 7. A database at version 4 reaches 7 after
    ''' three clicks, because each click re-reads MAX(davID) before choosing its step.
    ''' </summary>
    Private Sub tsmupgradedatabase6to7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim l_Version As Integer
            Dim l_qstr As String
            l_qstr = "SELECT MAX(davID) AS MaxVerID FROM DataVersion "
            l_Version = clsDataStore.Access.GetSingleValue(l_qstr)

            If l_Version = 1 Then
                MsgBox(("Please first migrate From 1 To 2"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 2 Then
                MsgBox(("Please first migrate From 2 To 3"), MsgBoxStyle.Exclamation, "SalesTracker")
            ElseIf l_Version = 3 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(4)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 4 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(5)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 5 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(6)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 6 Then
                Cursor = Cursors.WaitCursor
                wp_StartMigration(7)
                Cursor = Cursors.Arrow
            ElseIf l_Version = 7 Then
                MsgBox("Data version is already updated.", MsgBoxStyle.Exclamation, "SalesTracker")
            End If

        Catch ex As Exception
            Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
