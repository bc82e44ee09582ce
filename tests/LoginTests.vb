''' <summary>The start chain behind the licence check: frmLogin and what it hands on to.</summary>
<Collection("Program")>
Public Class LoginTests

    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    <Fact>
    Public Sub AdministratorLogsInAndGetsTheTrialTerms()
        ' Logs in as the administrator, who gets empID 1.
        wo_App.Login("admin", "admin")
        Assert.Equal(1L, SalesTracker.gl_EmpID)
        ' The session ID held by the program must be the one written to the admin's Employee row.
        Assert.Equal(SalesTracker.gs_SessionID, CStr(SalesTracker.clsDataStore.Access.GetSingleValue("SELECT usrSessionID FROM Employee WHERE empID = 1")))
        Assert.True(SalesTracker.ObjFrmSplash.Visible)
        ' The splash screen with the trial terms is shown first; the main window appears only
        ' after the terms are agreed.
        wo_App.AgreeToTerms()
        Assert.True(SalesTracker.ow_Main.Visible)
    End Sub

    <Fact>
    Public Sub WrongPasswordIsRefused()
        Dim lo_Login = wo_App.Login("admin", "wrong")
        ' A refused login keeps the login form open and raises exactly this message.
        Assert.Contains("Invalid Login ID or Password", BehindLicence.Messages)
        Assert.True(lo_Login.Visible)
    End Sub

End Class
