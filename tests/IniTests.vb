Imports System.IO

''' <summary>
''' The settings file SalesTracker-Setting.db: what INIWrite writes reads back, an absent key reads as
''' the "&lt;&lt;Not Defined&gt;&gt;" sentinel the program tests for, and the connection string is the one
''' the [SqlServer] section gives.
''' </summary>
Public Class IniTests

    <Fact>
    Public Sub IniRoundTripReplacesKeysAndGivesTheSentinel()
        ' GetTempFileName creates an empty file, so INIWrite starts from a file with no sections.
        Dim ls_Path As String = Path.GetTempFileName()
        Try
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "Server", "127.0.0.1,14330")
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "App", "Path", "C:\ST\db\SalesTracker.mdb")
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "DatabaseName", "Old")
            ' The same key, written with section and key in lower case, replaces the earlier value
            ' instead of adding a second entry.
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "sqlserver", "databasename", "SalesTracker")
            Assert.Equal("127.0.0.1,14330", Global.SalesTracker.INIReadWrite.INIRead(ls_Path, "SqlServer", "Server"))
            Assert.Equal("SalesTracker", Global.SalesTracker.INIReadWrite.INIRead(ls_Path, "SqlServer", "DatabaseName"))
            Assert.Equal("C:\ST\db\SalesTracker.mdb", Global.SalesTracker.INIReadWrite.INIRead(ls_Path, "App", "Path"))
            ' A key missing from an existing section reads as the sentinel.
            Assert.Equal("<<Not Defined>>", Global.SalesTracker.INIReadWrite.INIRead(ls_Path, "SqlServer", "UserID"))
            ' A file that does not exist reads as the sentinel too, with no exception.
            Assert.Equal("<<Not Defined>>", Global.SalesTracker.INIReadWrite.INIRead(ls_Path & ".absent", "App", "Path"))
            ' Two section headers plus three keys (Server, DatabaseName, Path) make 5 lines; a
            ' duplicated DatabaseName would make 6.
            Assert.Equal(5, File.ReadAllLines(ls_Path).Length)
        Finally
            File.Delete(ls_Path)
        End Try
    End Sub

    <Fact>
    Public Sub ConnectionStringComesFromTheIni()
        ' wf_connection reads the file named by this shared path, so the path is saved here and
        ' restored in Finally for the tests that use the program's own settings file.
        Dim ls_Saved As String = Global.SalesTracker.modINI.sl_INIPath
        Dim ls_Path As String = Path.GetTempFileName()
        Try
            Global.SalesTracker.modINI.sl_INIPath = ls_Path
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "Server", "127.0.0.1,14330")
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "DatabaseName", "SalesTracker")
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "UserID", "sa")
            ' The password is stored encrypted; wf_connection must give it back decrypted in the
            ' string below.
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "Password", Global.SalesTracker.ClsEncryptDecrypt.Encrypt("St#2024"))
            Assert.Equal("Persist Security Info=False;User ID=sa;password=St#2024;Initial Catalog=SalesTracker;Data Source=127.0.0.1,14330", Global.SalesTracker.modINI.wf_connection())
            ' A password with a semicolon reads back whole.
            Global.SalesTracker.INIReadWrite.INIWrite(ls_Path, "SqlServer", "Password", Global.SalesTracker.ClsEncryptDecrypt.Encrypt("St;2024=x"))
            ' Parsed back with SqlConnectionStringBuilder, the password must come out whole, so
            ' wf_connection must write it in a way the builder does not split at the semicolon.
            Assert.Equal("St;2024=x", New Global.System.Data.SqlClient.SqlConnectionStringBuilder(Global.SalesTracker.modINI.wf_connection()).Password)
        Finally
            Global.SalesTracker.modINI.sl_INIPath = ls_Saved
            File.Delete(ls_Path)
        End Try
    End Sub

End Class
