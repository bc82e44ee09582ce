Imports System.Data.SqlClient

''' <summary>
''' The statements clsDataStore sends, through System.Data.SqlClient to the SQL Server stand-in:
''' insert with @@IDENTITY on the same connection, update, delete, fill, and a transaction that
''' commits or rolls back.
''' </summary>
Public Class SqlServerTests
    Implements IClassFixture(Of SqlServerHost)

    Private ReadOnly wo_Host As SqlServerHost

    Public Sub New(ByVal Host As SqlServerHost)
        wo_Host = Host
    End Sub

    Private Function wf_Run(ByVal Connection As SqlConnection, ByVal Sql As String, Optional ByVal Transaction As SqlTransaction = Nothing) As Integer
        Using lo_Cmd As New SqlCommand(Sql, Connection, Transaction)
            Return lo_Cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function wf_Identity(ByVal Connection As SqlConnection, Optional ByVal Transaction As SqlTransaction = Nothing) As Integer
        Using lo_Cmd As New SqlCommand("SELECT @@IDENTITY", Connection, Transaction)
            Return lo_Cmd.ExecuteScalar()
        End Using
    End Function

    Private Function wf_Fill(ByVal Sql As String) As DataTable
        Dim lo_Table As New DataTable
        Using lo_Connection As New SqlConnection(wo_Host.ConnectionString), lo_Adapter As New SqlDataAdapter(Sql, lo_Connection)
            lo_Adapter.Fill(lo_Table)
        End Using
        Return lo_Table
    End Function

    <Fact>
    Public Sub InsertUpdateDeleteAndFill()
        Using lo_Connection As New SqlConnection(wo_Host.ConnectionString)
            lo_Connection.Open()
            wf_Run(lo_Connection, "CREATE TABLE Brand(bndID int IDENTITY,bndName varchar(100) ,bndIsActive bit DEFAULT 0, bndCreated datetime, bndRate numeric(18,2))")
            Assert.Equal(1, wf_Run(lo_Connection, "INSERT INTO Brand (bndName, bndIsActive, bndCreated, bndRate) VALUES ('Acme', 1, '2024/03/15', 12.5)"))
            Assert.Equal(1, wf_Identity(lo_Connection))
            wf_Run(lo_Connection, "INSERT INTO Brand (bndName, bndIsActive, bndCreated, bndRate) VALUES ('Zenith', 0, '15/03/2024 10:30:00', 7)")
            Assert.Equal(2, wf_Identity(lo_Connection))
            Assert.Equal(1, wf_Run(lo_Connection, "UPDATE Brand SET bndName = 'Acme Ltd' WHERE bndName = 'ACME'"))
            Assert.Equal(1, wf_Run(lo_Connection, "DELETE FROM Brand WHERE bndID = 2"))
        End Using
        Dim lo_Table As DataTable = wf_Fill("SELECT TOP 1 bndID, bndName + ' (Brand)' AS Name, bndIsActive, bndCreated, bndRate FROM Brand WHERE bndCreated >= '2024-03-15' ORDER BY bndID")
        Assert.Equal(1, lo_Table.Rows.Count)
        Dim lo_Row As DataRow = lo_Table.Rows(0)
        Assert.Equal(1, lo_Row("bndID"))
        Assert.Equal("Acme Ltd (Brand)", lo_Row("Name"))
        Assert.Equal(True, lo_Row("bndIsActive"))
        Assert.Equal(New Date(2024, 3, 15), lo_Row("bndCreated"))
        Assert.Equal(12.5D, CDec(lo_Row("bndRate")))
    End Sub

    <Fact>
    Public Sub TransactionCommitsAndRollsBack()
        Using lo_Connection As New SqlConnection(wo_Host.ConnectionString)
            lo_Connection.Open()
            wf_Run(lo_Connection, "CREATE TABLE Terms (tcID int IDENTITY, tcName Varchar(100), tcIsActive bit DEFAULT 0)")
            Dim lo_Transaction As SqlTransaction = lo_Connection.BeginTransaction()
            wf_Run(lo_Connection, "INSERT INTO Terms (tcName, tcIsActive) VALUES ('Dropped', 1)", lo_Transaction)
            lo_Transaction.Rollback()
            lo_Transaction = lo_Connection.BeginTransaction()
            wf_Run(lo_Connection, "INSERT INTO Terms (tcName, tcIsActive) VALUES ('General', 1)", lo_Transaction)
            Dim ll_ID As Integer = wf_Identity(lo_Connection, lo_Transaction)
            lo_Transaction.Commit()
            Dim lo_Table As DataTable = wf_Fill("SELECT tcID, tcName FROM Terms")
            Assert.Equal(1, lo_Table.Rows.Count)
            Assert.Equal("General", lo_Table.Rows(0)("tcName"))
            Assert.Equal(ll_ID, lo_Table.Rows(0)("tcID"))
        End Using
    End Sub
End Class
