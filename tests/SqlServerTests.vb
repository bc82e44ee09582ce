Imports System.IO
Imports SalesTracker.clsDataStore

''' <summary>
''' clsDataStore.Access and clsDataStore.Access.Transaction, run by the program's own code against the
''' SQL Server stand-in (settings in a temporary SalesTracker-Setting.db, the SQL Server edition):
''' insert with @@IDENTITY, update, delete, fill (also with parameters), and a transaction that commits or rolls back.
''' </summary>
Public Class SqlServerTests
    Implements IClassFixture(Of SqlServerHost), IDisposable

    ''' <summary>
    ''' Field initializers run before the constructor replaces these globals, so the values saved
    ''' here are the ones Dispose puts back.
    ''' </summary>
    Private ReadOnly ws_SavedINIPath As String = SalesTracker.sl_INIPath
    Private ReadOnly wl_SavedEdition As Long = SalesTracker.lg_Edition

    ''' <summary>
    ''' xUnit builds a new instance for each test, so each test gets its own temporary settings
    ''' file. The SqlServerHost database is shared by the whole class, which is why each test
    ''' creates a table with a different name. The password is stored as ClsEncryptDecrypt.Encrypt
    ''' returns it.
    ''' </summary>
    Public Sub New(ByVal Host As SqlServerHost)
        SalesTracker.sl_INIPath = Path.GetTempFileName()
        SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "Server", Host.Server)
        SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "DatabaseName", Host.Database)
        SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "UserID", "sa")
        SalesTracker.INIReadWrite.INIWrite(SalesTracker.sl_INIPath, "SqlServer", "Password", SalesTracker.ClsEncryptDecrypt.Encrypt("sa"))
        SalesTracker.lg_Edition = SalesTracker.enumEdition.Enterprise
    End Sub

    <Fact>
    Public Sub InsertUpdateDeleteAndFill()
        Access.UpdateStatement("CREATE TABLE Brand(bndID int IDENTITY,bndName varchar(100) ,bndIsActive bit DEFAULT 0, bndCreated datetime, bndRate numeric(18,2))")
        ' InsertStatement returns the new identity, so the first row is 1 and the second is 2; the
        ' two inserts give the date in two literal forms.
        Assert.Equal(1L, Access.InsertStatement("INSERT INTO Brand (bndName, bndIsActive, bndCreated, bndRate) VALUES ('Acme', 1, '2024/03/15', 12.5)"))
        Assert.Equal(2L, Access.InsertStatement("INSERT INTO Brand (bndName, bndIsActive, bndCreated, bndRate) VALUES ('Zenith', 0, '2024-03-15 10:30:00', 7)"))
        ' 'ACME' matches the stored 'Acme' only under case-insensitive comparison, so one affected
        ' row is expected.
        Assert.Equal(1, Access.UpdateStatement("UPDATE Brand SET bndName = 'Acme Ltd' WHERE bndName = 'ACME'"))
        Assert.Equal(1, Access.DeleteStatement("DELETE FROM Brand WHERE bndID = 2"))
        ' After the delete only row 1 is left; its date, stored as midnight on 15 March, passes
        ' the >= filter.
        Dim lo_Table As DataTable = Access.FillStatement("SELECT TOP 1 bndID, bndName + ' (Brand)' AS Name, bndIsActive, bndCreated, bndRate FROM Brand WHERE bndCreated >= '2024-03-15' ORDER BY bndID")
        Assert.Equal(1, lo_Table.Rows.Count)
        Dim lo_Row As DataRow = lo_Table.Rows(0)
        Assert.Equal(1, lo_Row("bndID"))
        Assert.Equal("Acme Ltd (Brand)", lo_Row("Name"))
        Assert.Equal(True, lo_Row("bndIsActive"))
        Assert.Equal(New Date(2024, 3, 15), lo_Row("bndCreated"))
        ' numeric(18,2) is read through CDec, so 12.5 compares as a Decimal whatever type the
        ' column comes back as.
        Assert.Equal(12.5D, CDec(lo_Row("bndRate")))
        ' The extra arguments bind by position: 1L to @p0 and True to @p1.
        Assert.Equal("Acme Ltd", Access.FillStatement_Param("SELECT bndName FROM Brand WHERE bndID = @p0 AND bndIsActive = @p1", 1L, True).Rows(0)("bndName"))
    End Sub

    <Fact>
    Public Sub TransactionCommitsAndRollsBack()
        Access.UpdateStatement("CREATE TABLE Terms (tcID int IDENTITY, tcName Varchar(100), tcIsActive bit DEFAULT 0)")
        Dim lo_Trans As New Access.Transaction
        lo_Trans.BeginTransaction()
        lo_Trans.InsertStatement("INSERT INTO Terms (tcName, tcIsActive) VALUES ('Dropped', 1)")
        lo_Trans.RollbackTransaction()
        ' The same Transaction object is begun again after its rollback, and the 'Dropped' row
        ' must not survive.
        lo_Trans.BeginTransaction()
        Dim ll_ID As Long = lo_Trans.InsertStatement("INSERT INTO Terms (tcName, tcIsActive) VALUES ('General', 1)")
        lo_Trans.CommitTransaction()
        Dim lo_Table As DataTable = Access.FillStatement("SELECT tcID, tcName FROM Terms")
        Assert.Equal(1, lo_Table.Rows.Count)
        Assert.Equal("General", lo_Table.Rows(0)("tcName"))
        ' The row is compared with the returned ID, not with a constant, because a rolled-back
        ' insert can use up an identity value.
        Assert.Equal(ll_ID, CLng(lo_Table.Rows(0)("tcID")))
    End Sub

    ''' <summary>
    ''' Runs after each test: it deletes that test's settings file and puts back the saved path and
    ''' edition.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        File.Delete(SalesTracker.sl_INIPath)
        SalesTracker.sl_INIPath = ws_SavedINIPath
        SalesTracker.lg_Edition = wl_SavedEdition
    End Sub
End Class
