''' <summary>
''' Reports whether the application is running inside a Terminal Services remote session, using
''' SystemInformation.TerminalServerSession.
''' </summary>
Public Class ClsTerminalServices
    Public Shared Function IsTerminalServices() As Boolean
        Try
            Return System.Windows.Forms.SystemInformation.TerminalServerSession
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
