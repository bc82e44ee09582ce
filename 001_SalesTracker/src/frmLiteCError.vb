''' <summary>
''' Closes the application after opening the exit address from clsApp.Application through the
''' Windows shell. The OK click calls wp_exit, which launches that address in a maximized window
''' using wp_ProcessInfo and then ends the whole process with End. Any launch error is only shown in
''' a message box.
''' </summary>
Public Class frmLiteCError

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try


            wp_exit()

            Application.Exit()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' The End statement below stops the process as soon as the launch attempt finishes, whether or
    ''' not it succeeded.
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
            Dim processInfo As System.Diagnostics.ProcessStartInfo
            Dim Process As System.Diagnostics.Process
            Process = New System.Diagnostics.Process
            processInfo = New System.Diagnostics.ProcessStartInfo(ProcessName)
            processInfo.UseShellExecute = True
            processInfo.WindowStyle = ProcessWindowStyle.Maximized
            Process.StartInfo = processInfo
            ' With UseShellExecute, the shell opens the address with its associated program, such
            ' as a browser.
            Dim StartedProcess As System.Diagnostics.Process = System.Diagnostics.Process.Start(processInfo)
            ' Process.Start can return Nothing when the shell hands the address to an already
            ' running program.
            If StartedProcess IsNot Nothing Then StartedProcess.Dispose()
            Process.Dispose()
            processInfo = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub picLitCError_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles picLitCError.Click

    End Sub

    Private Sub frmLiteCError_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
