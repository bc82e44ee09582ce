' Stand-in for SQL Server (this project only): a TDS listener on 127.0.0.1 that keeps each database in
' a SQLite file (Mono.Data.Sqlite) in a data folder.
'   mono SqlServer.exe <port> <datafolder>              serve
'   mono SqlServer.exe -create <datafolder> <database>  make an empty database (as a DBA would), then exit
Imports System.Net
Imports System.Net.Sockets
Imports Mono.Data.Sqlite

Module Program
    Public DataDir As String

    Function Main(ByVal args As String()) As Integer
        If args.Length = 3 AndAlso args(0) = "-create" Then
            DataDir = args(1)
            IO.Directory.CreateDirectory(DataDir)
            If Not IO.File.Exists(DbFile(args(2))) Then OpenDb(DbFile(args(2))).Dispose()
            Return 0
        End If
        If args.Length <> 2 Then
            Console.Error.WriteLine("usage: SqlServer.exe <port> <datafolder> | SqlServer.exe -create <datafolder> <database>")
            Return 2
        End If
        DataDir = args(1)
        IO.Directory.CreateDirectory(DataDir)
        TsqlFn.Register()
        Dim listener As New TcpListener(IPAddress.Loopback, CInt(args(0)))
        listener.Start()
        Console.WriteLine("SQL Server stand-in listening on 127.0.0.1:" & args(0))
        Console.Out.Flush()
        Do
            Dim s As New Session(listener.AcceptTcpClient())
            Dim t As New Threading.Thread(AddressOf s.Run) With {.IsBackground = True}
            t.Start()
        Loop
    End Function

    ''' <summary>One file per database; names are case-insensitive as in SQL Server.</summary>
    Public Function DbFile(ByVal name As String) As String
        Return IO.Path.Combine(DataDir, name.ToLowerInvariant() & ".sqlite")
    End Function

    Public Function OpenDb(ByVal file As String) As SqliteConnection
        ' Mono.Data.Sqlite sets the journal mode on every open (Delete unless told), so WAL is named here.
        Dim c As New SqliteConnection("Data Source=" & file & ";Journal Mode=WAL")
        c.Open()
        Using cmd As New SqliteCommand("PRAGMA busy_timeout = 10000", c)
            cmd.ExecuteNonQuery()
        End Using
        Return c
    End Function
End Module
