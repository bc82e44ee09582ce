' Stand-in for the outside servers of the mail, SMS and attachment(S) jobs (this project only), all on
' 127.0.0.1 and keeping what they are sent in a folder:
'   mail    an SMTP server without TLS or login (untick SSL in the control panel): each mail as
'           <folder>/mail/<n>.eml, its RCPT lines first
'   SMS     an HTTP gateway: each request's URL decoded as a line of <folder>/sms.log, answered OK
'   FTP     an FTP server (passive mode, any login) over <folder>/ftp, which has the ST_DMS folder
'   mono Messaging.exe <folder> [smtp port] [sms port] [ftp port]     (defaults 2525 8025 2121)
Module Program

    Private Folder As String

    Function Main(ByVal args As String()) As Integer
        If args.Length < 1 Then
            Console.Error.WriteLine("usage: Messaging.exe <folder> [smtp port] [sms port] [ftp port]")
            Return 2
        End If
        Folder = args(0)
        Dim ports() As Integer = {2525, 8025, 2121}
        For i As Integer = 1 To Math.Min(args.Length - 1, 3)
            ports(i - 1) = CInt(args(i))
        Next
        Directory.CreateDirectory(Path.Combine(Folder, "mail"))
        Directory.CreateDirectory(Path.Combine(Folder, "ftp", "ST_DMS"))
        Dim gateway As New HttpListener
        gateway.Prefixes.Add("http://127.0.0.1:" & ports(1) & "/")
        gateway.Start()
        Dim smtp As New TcpListener(IPAddress.Loopback, ports(0))
        smtp.Start()
        Dim ftp As New TcpListener(IPAddress.Loopback, ports(2))
        ftp.Start()
        StartThread(Sub() ServeGateway(gateway))
        StartThread(Sub() Accept(smtp, AddressOf SmtpSession))
        Console.WriteLine("Mail on 127.0.0.1:" & ports(0) & ", SMS gateway on http://127.0.0.1:" & ports(1) & "/, FTP on ftp://127.0.0.1:" & ports(2) & ", keeping what they get in " & Folder)
        Console.Out.Flush()
        Accept(ftp, AddressOf FtpSession)
        Return 0
    End Function

    Private Sub StartThread(ByVal Work As ThreadStart)
        Dim t As New Thread(Work) With {.IsBackground = True}
        t.Start()
    End Sub

    Private Sub Accept(ByVal Listener As TcpListener, ByVal Session As Action(Of TcpClient))
        Do
            Dim client As TcpClient = Listener.AcceptTcpClient()
            StartThread(Sub()
                            Try
                                Session(client)
                            Catch ex As IOException
                            Catch ex As SocketException
                            End Try
                            client.Close()
                        End Sub)
        Loop
    End Sub

    Private Sub ServeGateway(ByVal Listener As HttpListener)
        Do
            Dim context As HttpListenerContext = Listener.GetContext()
            SyncLock Folder
                File.AppendAllText(Path.Combine(Folder, "sms.log"), Now.ToString("s") & " " & Uri.UnescapeDataString(context.Request.RawUrl).Replace(vbCr, "").Replace(vbLf, " / ") & vbLf)
            End SyncLock
            Dim body() As Byte = Encoding.ASCII.GetBytes("OK")
            context.Response.OutputStream.Write(body, 0, body.Length)
            context.Response.Close()
        Loop
    End Sub

    Private Sub SmtpSession(ByVal Client As TcpClient)
        Using input As New StreamReader(Client.GetStream(), Encoding.ASCII), output As New StreamWriter(Client.GetStream(), Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
            Dim mail As New StringBuilder
            output.WriteLine("220 127.0.0.1 ready")
            Do
                Dim line As String = input.ReadLine()
                If line Is Nothing Then Exit Do
                If line.StartsWith("QUIT", StringComparison.OrdinalIgnoreCase) Then output.WriteLine("221 Bye") : Exit Do
                If line.StartsWith("RCPT", StringComparison.OrdinalIgnoreCase) Then mail.AppendLine(line)
                If line.Equals("DATA", StringComparison.OrdinalIgnoreCase) Then
                    output.WriteLine("354 End with <CRLF>.<CRLF>")
                    line = input.ReadLine()
                    ' Lines are kept exactly as sent: the extra leading dot that a client adds for
                    ' transparency is not stripped, as SMTP servers do.
                    While line IsNot Nothing AndAlso line <> "."
                        mail.AppendLine(line)
                        line = input.ReadLine()
                    End While
                    SyncLock Folder
                        Dim name As String = Path.Combine(Folder, "mail", (Directory.GetFiles(Path.Combine(Folder, "mail")).Length + 1) & ".eml")
                        File.WriteAllText(name, mail.ToString())
                        Console.WriteLine("Mail kept: " & name)
                    End SyncLock
                    mail.Clear()
                End If
                ' Every command except QUIT and DATA gets 250 OK, whatever its verb or order, and
                ' no sender or recipient is checked, whereas a real SMTP server rejects unknown
                ' and out-of-sequence commands.
                output.WriteLine("250 OK")
            Loop
        End Using
    End Sub

    Private Sub FtpSession(ByVal Client As TcpClient)
        Dim root As String = Path.Combine(Folder, "ftp")
        Dim cwd As String = "/"
        Dim data As TcpListener = Nothing
        Using input As New StreamReader(Client.GetStream(), Encoding.ASCII), output As New StreamWriter(Client.GetStream(), Encoding.ASCII) With {.AutoFlush = True, .NewLine = vbCrLf}
            output.WriteLine("220 Ready")
            Do
                Dim line As String = input.ReadLine()
                If line Is Nothing Then Exit Do
                Dim verb As String = line.Split(" "c)(0).ToUpperInvariant()
                Dim arg As String = If(line.Length > verb.Length, line.Substring(verb.Length + 1), "")
                Dim virtualPath As String = If(arg.StartsWith("/"), arg, cwd.TrimEnd("/"c) & "/" & arg)
                Dim local As String = Path.Combine(root, virtualPath.TrimStart("/"c))
                Select Case verb
                    Case "USER" : output.WriteLine("331 Password")
                    ' Any user name and password are accepted, unlike an FTP server that checks
                    ' logins.
                    Case "PASS" : output.WriteLine("230 Logged in")
                    Case "SYST" : output.WriteLine("215 UNIX Type: L8")
                    Case "TYPE", "OPTS", "MODE", "STRU", "NOOP" : output.WriteLine("200 OK")
                    Case "PWD", "XPWD" : output.WriteLine("257 """ & cwd & """")
                    Case "CWD"
                        If Directory.Exists(local) Then cwd = virtualPath : output.WriteLine("250 OK") Else output.WriteLine("550 No such directory")
                    ' CDUP goes straight to the root, not one level up to the parent directory as
                    ' FTP defines it.
                    Case "CDUP" : cwd = "/" : output.WriteLine("250 OK")
                    Case "MKD"
                        If Directory.Exists(local) OrElse Not Directory.Exists(Path.GetDirectoryName(local)) Then
                            output.WriteLine("550 Cannot create")
                        Else
                            Directory.CreateDirectory(local) : output.WriteLine("257 Created")
                        End If
                    Case "RMD"
                        If Directory.Exists(local) AndAlso Directory.GetFileSystemEntries(local).Length = 0 Then Directory.Delete(local) : output.WriteLine("250 Removed") Else output.WriteLine("550 Cannot remove")
                    Case "DELE"
                        If File.Exists(local) Then File.Delete(local) : output.WriteLine("250 Deleted") Else output.WriteLine("550 No such file")
                    Case "SIZE"
                        output.WriteLine(If(File.Exists(local), "213 " & New FileInfo(local).Length, "550 No such file"))
                    Case "PASV"
                        data = New TcpListener(IPAddress.Loopback, 0)
                        data.Start()
                        Dim port As Integer = CType(data.LocalEndpoint, IPEndPoint).Port
                        output.WriteLine("227 Entering Passive Mode (127,0,0,1," & (port \ 256) & "," & (port Mod 256) & ")")
                    Case "STOR", "RETR", "NLST", "LIST"
                        Dim found As Boolean = If(verb = "RETR", File.Exists(local), verb = "STOR" OrElse File.Exists(local) OrElse Directory.Exists(local))
                        If data Is Nothing OrElse Not found OrElse Not Directory.Exists(Path.GetDirectoryName(local)) Then
                            output.WriteLine("550 Not found")
                        Else
                            output.WriteLine("150 Opening data connection")
                            Using conn As TcpClient = data.AcceptTcpClient(), stream As NetworkStream = conn.GetStream()
                                If verb = "STOR" Then
                                    Using target As FileStream = File.Create(local)
                                        stream.CopyTo(target)
                                    End Using
                                    Console.WriteLine("FTP file kept: " & local)
                                Else
                                    ' LIST sends bare names, just as NLST does, without the size,
                                    ' date and permission columns that FTP servers usually put in
                                    ' a LIST reply.
                                    Dim names() As String = If(File.Exists(local), {Path.GetFileName(local)}, Directory.GetFileSystemEntries(local).Select(Function(f) Path.GetFileName(f)).ToArray())
                                    Dim bytes() As Byte = If(verb = "RETR", File.ReadAllBytes(local), Encoding.ASCII.GetBytes(String.Join(vbCrLf, names) & vbCrLf))
                                    stream.Write(bytes, 0, bytes.Length)
                                End If
                            End Using
                            output.WriteLine("226 Transfer complete")
                        End If
                        If data IsNot Nothing Then data.Stop()
                        data = Nothing
                    Case "QUIT"
                        output.WriteLine("221 Bye")
                        Exit Do
                    Case Else
                        output.WriteLine("502 Not implemented")
                End Select
            Loop
        End Using
    End Sub

End Module
