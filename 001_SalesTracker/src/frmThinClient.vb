''' <summary>
''' Opens the application's exit URL through the Windows shell in a maximized window, then ends the
''' program. Clicking OK calls wp_exit, which shows a wait cursor while wp_ProcessInfo starts the
''' target. Any error is shown in a message box.
''' </summary>
Public Class frmThinClient
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_exit()
            System.Windows.Forms.Application.Exit()
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub
    Private Sub wp_exit()
        Try

            Me.Cursor = Cursors.WaitCursor
            ' The full exit URL is passed as the file name, so the shell picks the program that
            ' opens it.
            wp_ProcessInfo(clsApp.Application.ExitURLFull())
            Me.Cursor = Cursors.Arrow

        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
        End
    End Sub
    Private Sub wp_ProcessInfo(ByVal ProcessName As String)
        Try

            Dim oProcess As New Process()
            Dim oInfo As New ProcessStartInfo()
            oInfo.FileName = ProcessName
            ' UseShellExecute lets FileName be a URL or document rather than only an executable.
            oInfo.UseShellExecute = True
            oInfo.WindowStyle = ProcessWindowStyle.Maximized
            oProcess.StartInfo = oInfo
            Process.Start(oInfo)
            oProcess.Dispose()
            oInfo = Nothing

        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub

    Private Sub frmThinClient_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
