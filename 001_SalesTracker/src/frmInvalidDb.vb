Public Class frmInvalidDb
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_exit ends with the End statement, which stops the process at once, so control
            ' does not come back to this handler.
            wp_exit()
            Application.Exit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Opens the full exit URL, then ends the application; a launch error is shown in a message box
    ''' first and does not stop the shutdown.
    ''' </summary>
    Private Sub wp_exit()
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_ProcessInfo(clsApp.Application.ExitURLFull())
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        End
    End Sub
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)

        Try
            Dim ProcessInfo As New Process
            Dim p As New ProcessStartInfo
            With p
                .FileName = ProcessName
                ' Shell execution lets a URL or document path open in its registered handler, such
                ' as the default browser.
                .UseShellExecute = True
                .WindowStyle = ProcessWindowStyle.Maximized

            End With
            ProcessInfo.StartInfo = p
            ' Process.Start can return Nothing when the shell passes the target to a process that
            ' is already running, hence the check before disposing.
            Dim StartedProcess As Process = Process.Start(p)
            If StartedProcess IsNot Nothing Then StartedProcess.Dispose()
            ProcessInfo.Dispose()
            p = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    Private Sub picInvalidDb_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picInvalidDb.Click

    End Sub

    Private Sub frmInvalidDb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
End Class
