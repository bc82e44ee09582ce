''' <summary>
''' Shows a splash form whose load starts a timer. The timer's first tick runs the startup sequence
''' and then opens the login form. That sequence stores the application's major, minor and build
''' numbers in shared globals, tests that the configured database can be reached, and sets up and
''' validates the license object. The database test uses a SQL Server connection for some editions
''' and license types, and a local database file path from the INI settings for all others.
''' </summary>
Public Class frmWelcome

    Private Sub frmWelcome_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub
    Private Sub frmWelcome_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Try
            SalesTracker.lg_Edition = 2
            ' Startup work is put off to the timer tick so that the form can finish loading and
            ' appear before the checks run.
            tmrLogin.Enabled = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Function wf_CheckConnectivity(Optional ByRef statusmsg As String = "") As Boolean
        Dim lo_Connection As New SqlClient.SqlConnection
        Dim llb_Return As Boolean = False

        Try
            lo_Connection.ConnectionString = "Persist Security Info = False;" & _
                                             "User ID = " & wf_ReadINI_SQLUserID() & _
                                             ";password = " & wf_ReadINI_SQLPassword() & _
                                             ";Initial Catalog = " & wf_ReadINI_SQLDBName() & _
                                             ";Data Source = " & wf_ReadINI_SQLServer() & _
                                             ""
            lo_Connection.Open()
            ' Any state other than Closed counts as success. A failed Open throws instead, which
            ' leaves the result False and puts the exception text in statusmsg.
            llb_Return = lo_Connection.State <> ConnectionState.Closed
            statusmsg = "Connection Succeeded"
        Catch ex As Exception
            statusmsg = ex.Message
        Finally
            ' Runs on success and on failure, so the test connection is closed and released either
            ' way.
            lo_Connection.Close()
            lo_Connection.Dispose()
            lo_Connection = Nothing
        End Try
        Return llb_Return

    End Function
    Private Sub wp_checkINI()
        Try
            ' Editions 5 or 7, or license type 3, are tested against SQL Server. Every other
            ' combination is tested as a local database file.
            If lg_Edition = 5 Or lg_Edition = 7 Or lg_LicenseType = 3 Then
                ' A "<<Not Defined>>" database name from the INI helper means none is configured,
                ' and it is reported the same way as a failed connection.
                If wf_ReadINI_SQLDBName() <> "<<Not Defined>>" Then
                    '**  TEST SQLSERVER ACCESS
                    If Not wf_CheckConnectivity() Then
                        MsgBox("Database connection failed", MsgBoxStyle.Critical, "SalesTracker")
                        Return
                    End If
                Else
                    MsgBox("Database connection failed", MsgBoxStyle.Critical, "SalesTracker")
                    Return
                End If
            Else
                '**  TEST DATABASE EXISTANCE
                If IO.File.Exists(sl_ApplicationPath) Then
                    wf_ReadINI()
                End If
                If Not IO.File.Exists(wf_ReadINI_DBPath()) Then
                    Return
                End If


            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub tmrLogin_Tick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tmrLogin.Tick
        Try
            ' Turned off first so that the startup sequence runs once and not on every interval.
            tmrLogin.Enabled = False

            ' For example, a product version of 3.1.250 gives major 3, minor 1 and build 250.
            Dim llo_Version As New System.Version(Application.ProductVersion)

            gs_MajorVer = llo_Version.Major
            gs_MinorVer = llo_Version.Minor
            gs_BuildVer = llo_Version.Build

            '**  Check Connectivity to Database
            wp_checkINI()

            ' Reached even when the database test failed, because wp_checkINI only shows a message
            ' and returns.
            If gf_SetLicenseObject() Then
                If lg_LicenseType <> 1 Then
                    og_License.IsValid()
                End If
            End If

            '**  Show Login Form
            frmLogin.Show()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

  
End Class
