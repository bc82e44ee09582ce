''' <summary>
''' Runs the messaging stand-in (stubs/Messaging) under Mono for tests: free 127.0.0.1 ports (SMTP, SMS,
''' FTP in Ports) over a fresh temporary folder, where it keeps what it gets (mail/*.eml, sms.log, ftp).
''' Use it in a Using block; Dispose stops the process and deletes the folder.
''' </summary>
Public Class MessagingHost
    Implements IDisposable

    Public ReadOnly Folder As String = IO.Path.Combine(IO.Path.GetTempPath(), "MessagingHost-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Ports() As Integer
    Private ReadOnly wo_Process As Process

    Public Sub New()
        Dim lo_Listeners = Enumerable.Range(0, 3).Select(Function(i) New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)).ToArray()
        Array.ForEach(lo_Listeners, Sub(l) l.Start())
        Ports = lo_Listeners.Select(Function(l) CType(l.LocalEndpoint, Net.IPEndPoint).Port).ToArray()
        Array.ForEach(lo_Listeners, Sub(l) l.Stop())
        Dim ls_Exe As String = SqlServerHost.wf_StandInPath("Messaging")
        wo_Process = Process.Start(New ProcessStartInfo("mono", """" & ls_Exe & """ """ & Folder & """ " & String.Join(" ", Ports)) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        wo_Process.StandardOutput.ReadLine()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        wo_Process.Kill()
        wo_Process.WaitForExit()
        wo_Process.Dispose()
        IO.Directory.Delete(Folder, True)
    End Sub
End Class
