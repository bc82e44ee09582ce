' Shows a licence or subscription expiry notice when the form loads and decides when the user may
' go on. The load handler picks the title and message from the licence type and the days left. For
' an expired time-based licence, the agree button is enabled only after a countdown timer runs
' out. Going on hides this form and opens either a wizard dialog or the main window. Several
' buttons and pictures open web pages through the shell, and one exit path ends the process.
#Region " Imports "
Imports SalesTracker.BasCommon
Imports System.Data.SqlClient
#End Region

Public Class frmAMCExpired
    Implements IMaster

    ''' <summary>
    ''' Countdown of timer ticks left before the agree button is enabled; starting at 3, the third
    ''' tick brings it to 0.
    ''' </summary>
    Dim wl_Wait As Long = 3

#Region " Form Events "
    Private Sub frmAMCExpired_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub frmAMCExpired_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.btnOk.Focus()
            Select Case lg_LicenseType
                Case PririLio.LicenseType.lg_TimeBased
                    ' Both negations together select 1 to 30 days; for example, 12 gives "will
                    ' expire in 12 day(s)". Above 30 no branch runs, so the labels and button keep
                    ' their designer state.
                    If Not og_License.GetExpiryDays > 30 And Not og_License.GetExpiryDays <= 0 Then
                        lblTitle.Text = "Your AMC will expire in " & og_License.GetExpiryDays() & " day(s)"
                        lblAMC.Text = "You would not be entitled for free support " & vbNewLine & "To renew your Subscription contact support@vendor.example"
                        btnIagree.Enabled = True
                    ElseIf og_License.GetExpiryDays = 0 Then
                        lblTitle.Text = "Your Subscription will expire TODAY"
                        lblAMC.Text = "You would not be entitled for free support " & vbNewLine & "To renew your Subscription contact support@vendor.example"
                        btnIagree.Enabled = True
                    ElseIf og_License.GetExpiryDays < 0 Then
                        lblTitle.Text = "Your Subscription expired"
                        lblAMC.Text = "You would not be entitled for free support " & vbNewLine & "To renew your Subscription contact support@vendor.example"
                        tmAMC.Start()
                    End If

                ' This branch has no case for negative days, so an expired subscription of another
                ' licence type leaves the labels and button as designed.
                Case Else
                    If Not og_License.GetExpiryDays > 30 And Not og_License.GetExpiryDays <= 0 Then
                        lblTitle.Text = "Your Subscription will expire in " & og_License.GetExpiryDays() & " day(s)"
                        lblAMC.Text = "We request you to renew your Subscription to continue using SalesTracker. To Renew your Subscription contact support@vendor.example"
                        btnIagree.Enabled = True
                    ElseIf og_License.GetExpiryDays = 0 Then
                        lblTitle.Text = "Your Subscription will expire TODAY"
                        lblAMC.Text = "We request you to renew your Subscription to continue using SalesTracker. To Renew your Subscription contact support@vendor.example"
                        btnIagree.Enabled = True
                    End If
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "IMaster Implementation"
    Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub

    Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
#End Region

    Private Sub btnIagree_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnIagree.Click
        Try
            Dim wl_count As Long
            Dim ws_sql As String
            ' Counts UsrChild rows for the region on eUsrParent; the value is concatenated
            ' straight into the SQL text.
            ws_sql = "SELECT COUNT(usrpID) FROM UsrChild WHERE usrpID = " & eUsrParent.Region
            wl_count = clsDataStore.Access.GetSingleValue(ws_sql)
            ' No rows sends the user to the wizard; otherwise the main window opens.
            If wl_count = 0 Then
                ' Hiding first keeps this form off screen while the wizard runs modally and blocks
                ' here.
                Me.Hide()
                frmWizard.ShowDialog()
            Else
                ow_Main.Show()
                Me.Hide()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub btnContactUs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnContactUs.Click
        Try
            Me.Cursor = Cursors.WaitCursor
            Dim ws_CallURL As String = ""
            ' The base URL and the suffix from clsApp.Application.ExitUrl_Ext are joined, then
            ' opened by the shared gp_ProcessInfo helper rather than this form's wp_ProcessInfo.
            ws_CallURL = "http://www.vendor.example"
            ws_CallURL = ws_CallURL & clsApp.Application.ExitUrl_Ext()
            gp_ProcessInfo(ws_CallURL)
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub tmAMC_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmAMC.Tick
        Try
            ' When the count reaches 0, the timer is stopped and disposed so it cannot tick again,
            ' and the agree button is enabled and focused.
            wl_Wait = wl_Wait - 1
            If wl_Wait = 0 Then
                tmAMC.Stop()
                tmAMC.Dispose()
                btnIagree.Enabled = True
                btnIagree.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Routes like the agree button, but chooses the wizard from gf_ShowWizard rather than from the
    ''' UsrChild count.
    ''' </summary>
    Private Sub wp_continuee()
        Try
            If gf_ShowWizard() Then
                Me.Hide()
                frmWizard.ShowDialog()
            Else
                ow_Main.Show()
                Me.Hide()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the full exit URL and then terminates the whole process with End. The cursor is reset
    ''' before End because nothing after it runs.
    ''' </summary>
    Private Sub wp_exit()
        Try
            Me.Cursor = Cursors.WaitCursor
            Call wp_ProcessInfo(clsApp.Application.ExitURLFull())
            Me.Cursor = Cursors.Arrow
            End
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' UseShellExecute lets a web address open in its default handler. The launch goes through the
    ''' shared Process.Start, whose returned handle can be Nothing when the shell hands the address
    ''' to an already running program, so it is checked before disposal. Disposing only releases the
    ''' handle; the launched program keeps running.
    ''' </summary>
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try
            Dim myProcess As New System.Diagnostics.Process()
            Dim myProcessStartInfo As New System.Diagnostics.ProcessStartInfo()
            myProcessStartInfo.FileName = ProcessName
            myProcessStartInfo.UseShellExecute = True
            myProcessStartInfo.WindowStyle = ProcessWindowStyle.Maximized
            myProcess.StartInfo = myProcessStartInfo
            Dim myStartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(myProcessStartInfo)
            If myStartedProcess IsNot Nothing Then myStartedProcess.Dispose()
            myProcess.Dispose()
            myProcessStartInfo = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub Piceqms_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Piceqms.Click
        ' The Source query value embeds Product_Edition, so each edition sends its own tag.
        Call wp_ProcessInfo("http://www.vendor.example/eqms/index.html?Source=EQMS_" & Product_Edition & "_Exe")
    End Sub

    Private Sub picspinso_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picspinso.Click
        Call wp_ProcessInfo("http://www.vendor.example/index.html?Source=eqms_" & Product_Edition & "_Exe")
    End Sub

    Private Sub picExit_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picExit.Click
        ' Application.Exit lets this handler run to its end, so the web page below still opens
        ' before the forms close.
        Application.Exit()
        Call wp_ProcessInfo("http://www.vendor.example/index.html?Source=eqms_" & Product_Edition & "_Exe")
    End Sub

    ''' <summary>
    ''' OK follows the gf_ShowWizard route through wp_continuee.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            Call wp_continuee()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes through wp_exit, which opens the exit page and ends the process.
    ''' </summary>
    Private Sub btnLoginExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnLoginExit.Click
        Try
            Call wp_exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

    End Sub

    Private Sub picSExpiry_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picSExpiry.Click

    End Sub
End Class
