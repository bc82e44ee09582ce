''' <summary>
''' The Create Database job: BehindLicence makes its database with the program's own frmCreateDatabase
''' (Verify, then Create Database) on the SQL Server stand-in; this checks the data version 10 tables
''' and the rows the program addresses by id.
''' </summary>
<Collection("Program")>
Public Class CreateDatabaseTests

    Private ReadOnly wo_App As BehindLicence

    Public Sub New(ByVal App As BehindLicence)
        wo_App = App
    End Sub

    Private Shared Function wf_Value(ByVal Sql As String) As Object
        Return SalesTracker.clsDataStore.Access.GetSingleValue(Sql)
    End Function

    <Fact>
    Public Sub CreateDatabaseMakesTheVersion10Database()
        Assert.Equal(wo_App.Host.Database, SalesTracker.wf_ReadINI_SQLDBName())
        Assert.Equal(10, CInt(wf_Value("SELECT MAX(davID) AS MAXDavID FROM DataVersion")))
        Assert.Equal("admin", CStr(wf_Value("SELECT empLoginID FROM Employee WHERE empID = 1 AND profID = 1 AND empIsActive = 1")))
        Assert.Equal(CInt(wf_Value("SELECT COUNT(modID) FROM Modules")), CInt(wf_Value("SELECT COUNT(prID) FROM ProfileRights WHERE profID = 1 AND prCanView = 1 AND prCanAdd = 1")))
        Assert.Equal(12, CInt(wf_Value("SELECT COUNT(sscID) FROM SystemSettingsChild WHERE sscID = sspID AND sscID BETWEEN 2 AND 13")))
        Assert.Equal("Won", CStr(wf_Value("SELECT syscName FROM sysChild WHERE syscID = 1 AND syspID = 1")))
        Assert.Equal(3, CInt(wf_Value("SELECT COUNT(tdID) FROM TermsDetails INNER JOIN Terms ON TermsDetails.tcID = Terms.tcID WHERE Terms.tcName = 'General'")))
        Assert.Equal(0, CInt(wf_Value("SELECT COUNT(licID) FROM LicensedTo")))
    End Sub

End Class
