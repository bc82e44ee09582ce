' The licence check stays in force: PririLio.License refuses the keys the program passes.
Public Class LicenceTests

    <Fact>
    Public Sub LicenseRefusesTheProgramsKeys()
        Dim ex = Assert.ThrowsAny(Of Exception)(Function() New PririLio.License("127.0.0.1", "SalesTracker", "sa", "", PririLio.License.edbtype.Sql, "<TEST_LICENSE_KEY>"))
        Assert.Contains("Registration failed", ex.Message)
    End Sub

End Class
