Imports System.Data.SqlClient
Imports System.IO

''' <summary>
''' Runs the SQL Server stand-in (stubs/SqlServer) under Mono for tests: a free 127.0.0.1 port, a fresh
''' temporary data folder and an empty database made by the stand-in's -create option. Use it as a
''' class fixture (IClassFixture(Of SqlServerHost)) or in a Using block; Dispose stops the process.
''' </summary>
Public Class SqlServerHost
    Implements IDisposable

    Public ReadOnly Port As Integer
    Public ReadOnly DataFolder As String = Path.Combine(Path.GetTempPath(), "SqlServerHost-" & Guid.NewGuid().ToString("N"))
    Public ReadOnly Database As String
    Private ReadOnly wo_Process As Process

    Public Sub New()
        Me.New("SalesTracker")
    End Sub

    Friend Sub New(ByVal DatabaseName As String)
        Database = DatabaseName
        Dim ls_Exe As String = wf_StandInPath("SqlServer")
        Dim lo_Listener As New Net.Sockets.TcpListener(Net.IPAddress.Loopback, 0)
        lo_Listener.Start()
        Port = CType(lo_Listener.LocalEndpoint, Net.IPEndPoint).Port
        lo_Listener.Stop()
        Using lo_Create As Process = Process.Start(wf_StartInfo(ls_Exe, "-create """ & DataFolder & """ """ & Database & """"))
            lo_Create.WaitForExit()
        End Using
        wo_Process = Process.Start(wf_StartInfo(ls_Exe, Port & " """ & DataFolder & """"))
        Dim lo_Ready = wo_Process.StandardOutput.ReadLineAsync()
        If Not lo_Ready.Wait(30000) OrElse lo_Ready.Result Is Nothing Then
            Dispose()
            Throw New InvalidOperationException("The SQL Server stand-in did not start: " & wo_Process.StandardError.ReadToEnd())
        End If
    End Sub

    ''' <summary>Server as the program's settings name it: 127.0.0.1,port.</summary>
    Public ReadOnly Property Server() As String
        Get
            Return "127.0.0.1," & Port
        End Get
    End Property

    Public ReadOnly Property ConnectionString() As String
        Get
            Return "Persist Security Info=False;User ID=sa;password=sa;Initial Catalog=" & Database & ";Data Source=" & Server
        End Get
    End Property

    Private Shared Function wf_StartInfo(ByVal Exe As String, ByVal Args As String) As ProcessStartInfo
        Return New ProcessStartInfo("mono", """" & Exe & """ " & Args) With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
    End Function

    ''' <summary>stubs/Name/bin/Debug/net48/Name.exe, found upwards from the test assembly.</summary>
    Friend Shared Function wf_StandInPath(ByVal Name As String) As String
        Dim ls_Dir As String = Path.GetDirectoryName(GetType(SqlServerHost).Assembly.Location)
        While ls_Dir IsNot Nothing AndAlso Not Directory.Exists(Path.Combine(ls_Dir, "stubs"))
            ls_Dir = Path.GetDirectoryName(ls_Dir)
        End While
        Return Path.Combine(ls_Dir, "stubs", Name, "bin", "Debug", "net48", Name & ".exe")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        SqlConnection.ClearAllPools()
        Try
            If Not wo_Process.HasExited Then wo_Process.Kill()
            wo_Process.WaitForExit(5000)
        Catch ex As InvalidOperationException
        End Try
        wo_Process.Dispose()
        Try
            Directory.Delete(DataFolder, True)
        Catch ex As IOException
        End Try
    End Sub
End Class
