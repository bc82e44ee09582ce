' Runs SQL text and stored procedures against either an Access database through OLE DB or a SQL
' Server database through SqlClient, chosen by Dbtype, with the other connection properties
' feeding the connection string. Every data method shares one pattern: if oConnection is Nothing
' it opens a private connection and closes it in its cleanup, otherwise it reuses the open
' connection and enlists its command in oTransaction. Callers wanting atomic work must call
' BeginTransaction first, then any number of data methods, then exactly one of CommitTransaction
' or RollbackTransaction. Stored-procedure calls need SpName and any SpAddParameters calls before
' SpFill.
Imports System.Data.Common

Public Class clsDataStore
    ''' <summary>
    ''' Non-Nothing only between BeginTransaction and Commit/Rollback, or for the duration of a
    ''' single data call; the data methods test this field to decide whether they own the
    ''' connection.
    ''' </summary>
    Private oConnection As DbConnection
    Private oTransaction As DbTransaction
    ''' <summary>
    ''' Accumulates stored-procedure parameters across SpAddParameters calls until the next SpFill,
    ''' which consumes and then discards them.
    ''' </summary>
    Private tblParameters As DataTable

    Private ws_spname As String

    '------------------------------------------------
    'Properties
    '------------------------------------------------
    Private il_dbtype As Integer
    Private sl_dbname As String
    Private sl_dbserver As String
    Private sl_dblogin As String
    Private sl_dbpassword As String

    ''' <summary>
    ''' Must be set to Access or Sql before any database call, because wf_DBProvider and
    ''' wf_connection return Nothing for any other value, including the default 0.
    ''' </summary>
    Property Dbtype() As edbtype
        Get
            Return il_dbtype
        End Get

        Set(ByVal value As edbtype)
            il_dbtype = value
        End Set
    End Property

    ''' <summary>
    ''' The numeric values matter because Dbtype stores them in an Integer field and the Select Case
    ''' blocks compare against them.
    ''' </summary>
    Public Enum edbtype
        Access = 1
        Sql = 2
    End Enum

    Property Dbname() As String
        Get
            Return sl_dbname
        End Get
        Set(ByVal Value As String)
            sl_dbname = Value
        End Set
    End Property

    Property DbServer() As String
        Get
            Return sl_dbserver
        End Get
        Set(ByVal Value As String)
            sl_dbserver = Value
        End Set
    End Property

    Property Dblogin() As String
        Get
            Return sl_dblogin
        End Get
        Set(ByVal Value As String)
            sl_dblogin = Value
        End Set
    End Property

    Property Dbpassword() As String
        Get
            Return sl_dbpassword
        End Get
        Set(ByVal Value As String)
            sl_dbpassword = Value
        End Set
    End Property

    '-----------------------------------------------------------
    'DbProviderFactory
    '-----------------------------------------------------------
    Private Function wf_DBProvider() As DbProviderFactory
        ' Returns the shared singleton factory for the selected provider, so every connection,
        ' command and adapter created by this class matches Dbtype.
        Dim ldbProvFact As DbProviderFactory = Nothing
        Select Case il_dbtype
            Case edbtype.Access
                ldbProvFact = System.Data.OleDb.OleDbFactory.Instance
            Case edbtype.Sql
                ldbProvFact = System.Data.SqlClient.SqlClientFactory.Instance
        End Select
        Return ldbProvFact
    End Function

    ''' <summary>
    ''' Builds the connection string fresh on each call from the current property values, so
    ''' changing a property affects the next connection opened, not an open one.
    ''' </summary>
    Private Function wf_connection() As String
        Select Case il_dbtype
            Case edbtype.Access
                ' For Access only Dbname is used, as the file path in the data source; Dblogin,
                ' Dbpassword and DbServer are ignored.
                Return "Provider=microsoft.jet.oledb.4.0;data source=" & sl_dbname & ";JET OLEDB:Database Password=YOUR_DB_PASSWORD;"
            Case edbtype.Sql
                ' Uses SQL Server authentication built from Dblogin and Dbpassword, with Dbname as
                ' the catalog and DbServer as the data source.
                Return "Persist Security Info=False;User ID=" & sl_dblogin & ";password=" & sl_dbpassword & ";Initial Catalog=" & sl_dbname & ";Data Source=" & sl_dbserver & ""
        End Select
        Return Nothing
    End Function


    '---------------------------------------------------
    '   Transaction Block
    '---------------------------------------------------
    Property SpName() As String
        Get
            Return ws_spname
        End Get
        Set(ByVal Value As String)
            ws_spname = Value
        End Set
    End Property

    ''' <summary>
    ''' Opens the connection that all later data calls will reuse, until CommitTransaction or
    ''' RollbackTransaction releases it.
    ''' </summary>
    Public Sub BeginTransaction()
        Try
            oConnection = wf_DBProvider.CreateConnection
            oConnection.ConnectionString = wf_connection()
            oConnection.Open()
            ' If opening succeeds but starting the transaction fails, the catch below still
            ' disposes the connection, leaving oConnection Nothing so later calls fall back to
            ' their own connections.
            oTransaction = oConnection.BeginTransaction

        Catch ex As Exception
            If Not IsNothing(oConnection) Then
                oConnection.Dispose()
                oConnection = Nothing
            End If
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Ends the unit of work started by BeginTransaction; both fields are reset to Nothing so the
    ''' next data call opens its own connection again.
    ''' </summary>
    Public Sub CommitTransaction()
        Try
            ' Requires a prior BeginTransaction, since oTransaction is Nothing otherwise.
            oTransaction.Commit()
            oTransaction.Dispose()
            oConnection.Dispose()
            oConnection = Nothing
            oTransaction = Nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    ''' <summary>
    ''' Undoes every statement run since BeginTransaction and releases the shared connection the
    ''' same way CommitTransaction does.
    ''' </summary>
    Public Sub RollbackTransaction()
        Try
            oTransaction.Rollback()
            oTransaction.Dispose()
            oConnection.Dispose()
            oConnection = Nothing   'required bcos sometimes .net thinks that this object still exisits even ie when we dispose
            oTransaction = Nothing  'so required to set obj to nothing
        Catch ex As Exception
            Throw ex
        End Try
    End Sub

    '------------------------------------------------------
    'Function      :   IsDBServerConnected
    'Parameters    :   Nil
    'Return        :   Boolean
    'Description   :   Tests whether the connection to the Server 
    '                  is success or failure.Normally, used for testing connection 
    '                  to the Server.This Function is used during testing.
    '------------------------------------------------------
    Public Function IsDBServerConnected() As Boolean
        ' Uses the shared oConnection field as its working connection and always clears it in
        ' Finally, whatever the outcome.
        Try
            oConnection = wf_DBProvider.CreateConnection
            oConnection.ConnectionString = wf_connection()
            oConnection.Open()
            ' The ConnectionState value is converted to Boolean: Open has the value 1 and so
            ' yields True, while Closed (0) would yield False.
            Return oConnection.State

        Catch ex As Exception
            ' Any failure, such as a bad server name, login or file path, is reported as False
            ' rather than thrown.
            Return False

        Finally
            If Not IsNothing(oConnection) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing
            End If
        End Try
    End Function

    '------------------------------------------------
    'Used for inserting records into the database from 
    'INSERT sql statement..Newly introduced for make 1.18 build
    '------------------------------------------------

    Public Function InsertStatement(ByVal sqlQuery As [String]) As Long
        ' Tracks whether this call opened the connection itself, so Finally closes only a
        ' connection it owns and never one held by an open transaction.
        Dim bConnectionStatus As Boolean = False
        Dim cmdInsert As DbCommand = wf_DBProvider.CreateCommand
        Try
            ' No shared connection means no transaction is active, so the command runs in its own
            ' short-lived connection.
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                ' Inside a transaction the command must be enlisted in oTransaction, because
                ' providers reject commands on a connection with a pending transaction otherwise.
                cmdInsert.Transaction = oTransaction

            End If

            cmdInsert.CommandText = sqlQuery
            cmdInsert.Connection = oConnection
            cmdInsert.ExecuteNonQuery()

            ' Reuses the same command, connection and transaction so @@IDENTITY reports the
            ' identity generated on this connection; for example, an insert that creates key 42
            ' makes the function return 42.
            cmdInsert.CommandText = "SELECT @@IDENTITY"
            Dim lIdentity As Integer
            lIdentity = cmdInsert.ExecuteScalar()
            Return lIdentity

        Catch ex As Exception
            Throw ex

        Finally
            ' The connection is released here even when ExecuteNonQuery or the identity query
            ' throws.
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing

            End If

            cmdInsert.Dispose()
        End Try
    End Function

    '------------------------------------------------
    'UpdateStatement()
    'Used for updating records in the database from 
    'UPDATE sql statement..Newly introduced for Build 1.18
    'Also returns the rowsaffected
    '------------------------------------------------
    Public Function UpdateStatement(ByVal sqlQuery As [String]) As Integer

        ' Same connection-ownership pattern as InsertStatement; the return value is the provider's
        ' affected-row count from ExecuteNonQuery.
        Dim bConnectionStatus As Boolean = False
        Dim cmdUpdate As DbCommand = wf_DBProvider.CreateCommand
        Try
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()    'open database to update data
            Else
                cmdUpdate.Transaction = oTransaction
            End If

            cmdUpdate.CommandText = sqlQuery
            cmdUpdate.Connection = oConnection
            Dim iRet As Integer = cmdUpdate.ExecuteNonQuery()
            Return iRet

        Catch ex As Exception
            Throw ex

        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing

            End If

            cmdUpdate.Dispose()             'delete command text

        End Try
    End Function


    ' 1.07 build onwards
    ' this method is used to delete data from the db
    ' it has been introduced in place of the old DeleteQuery method
    Public Function DeleteStatement(ByVal sqlQuery As [String]) As Integer
        ' Same pattern as UpdateStatement; returns how many rows the delete removed, for example 0
        ' when the WHERE clause matches nothing.
        Dim bConnectionStatus As Boolean = False
        Dim cmdDelete As DbCommand = wf_DBProvider.CreateCommand
        Try
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()    'open database to delete data
            Else
                cmdDelete.Transaction = oTransaction

            End If

            cmdDelete.CommandText = sqlQuery
            cmdDelete.Connection = oConnection
            Dim iReturnValue As Integer = cmdDelete.ExecuteNonQuery()
            Return iReturnValue

        Catch ex As Exception
            Throw ex

        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing

            End If

            cmdDelete.Dispose()             'delete command text

        End Try

    End Function

    '----------------------------------------------------------------
    '1.07 onwards
    '---------------------------------------------------------------
    Public Function FillStatement(ByVal sqlQuery As String) As DataTable
        ' Returns a new DataTable each call, with columns taken from the query's result set.
        Dim bConnectionStatus As Boolean = False
        Dim dataAdapt As DbDataAdapter = wf_DBProvider.CreateDataAdapter
        Dim cmdFill As DbCommand = wf_DBProvider.CreateCommand
        Try
            Dim FillTable As New DataTable
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                cmdFill.Transaction = oTransaction

            End If

            cmdFill.CommandText = sqlQuery
            cmdFill.Connection = oConnection
            dataAdapt.SelectCommand = cmdFill
            ' The adapter uses the already open connection, so it leaves it open and the Finally
            ' block decides whether to close it.
            dataAdapt.Fill(FillTable)
            Return FillTable


        Catch ex As Exception
            Throw ex
        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing   'so required to set obj to nothing
            End If
            dataAdapt.Dispose()     'dispose the dataadapter object
            cmdFill.Dispose()       'dispose the command object

        End Try
    End Function

    '----------------------------------------------------------------
    '1.07 onwards
    '---------------------------------------------------------------
    Public Sub FillStatement(ByVal sqlQuery As String, ByRef FillTable As DataTable)
        ' Fills a table the caller already holds instead of creating one, so the caller must pass
        ' an existing DataTable; rows already in it are kept and new rows are added.
        Dim bConnectionStatus As Boolean = False
        Dim dataAdapt As DbDataAdapter = wf_DBProvider.CreateDataAdapter
        dataAdapt.SelectCommand = wf_DBProvider.CreateCommand
        Try

            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                dataAdapt.SelectCommand.Transaction = oTransaction

            End If

            dataAdapt.SelectCommand.CommandText = sqlQuery
            dataAdapt.SelectCommand.Connection = oConnection
            ' The command is disposed together with the adapter here, because it exists only as
            ' the adapter's SelectCommand.
            dataAdapt.Fill(FillTable)

        Catch ex As Exception
            Throw ex

        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing   'so required to set obj to nothing
            End If
            dataAdapt.Dispose()     'cls adapter object
        End Try
    End Sub

    '------------------------------------------------------
    'Function      :   CanDeleteStatements()
    'Parameters    :   colsqlQueries (Collection)
    'Return        :   Boolean
    'Description   :   This is used for running multiple queries 
    '                  when we have to delete the associated items.
    '                  When running the multiple queries, pass the 
    '                  query through this method such that the 
    '                  data from the specified tables would not be
    '                  deleted if all the dependent tables have not
    '                  been updated
    ' 1.07 now onwards
    '------------------------------------------------------
    Public Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean
        ' Each query in the collection is expected to return a count of dependent rows; deletion
        ' is allowed only when every count is zero.
        Dim bConnectionStatus As Boolean = False
        Dim cmdCanDelete As DbCommand = wf_DBProvider.CreateCommand
        Try
            Dim iNoofrows As Integer = 0

            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                cmdCanDelete.Transaction = oTransaction

            End If

            cmdCanDelete.Connection = oConnection
            Dim sSql As String

            ' Queries run in collection order on one command, so once one finds dependent rows the
            ' remaining queries are never executed.
            For Each sSql In colsqlQueries
                cmdCanDelete.CommandText = sSql
                ' Example: counts of 0 and then 3 return False at the second query, while an empty
                ' collection skips the loop and returns True.
                iNoofrows = cmdCanDelete.ExecuteScalar()
                If iNoofrows > 0 Then Return False
            Next sSql

            Return True

        Catch ex As Exception
            Throw ex
        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing   'so required to set obj to nothing
            End If

            cmdCanDelete.Dispose()

        End Try
    End Function

    ''' <summary>
    ''' Returns the first column of the first row exactly as the provider gives it, so callers must
    ''' convert the result and handle Nothing or DBNull themselves.
    ''' </summary>
    Public Function GetSingleValue(ByVal sqlQuery As String) As Object
        Dim bConnectionStatus As Boolean = False
        Dim cmdGetValue As DbCommand = wf_DBProvider.CreateCommand
        Try
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                cmdGetValue.Transaction = oTransaction

            End If

            cmdGetValue.CommandText = sqlQuery
            cmdGetValue.Connection = oConnection
            Return cmdGetValue.ExecuteScalar()

        Catch ex As Exception
            Throw ex

        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing   'so required to set obj to nothing

            End If

            cmdGetValue.Dispose()

        End Try
    End Function

    ''' <summary>
    ''' Both columns are created with the default String type, so each value is stored in string
    ''' form before it reaches the stored-procedure command.
    ''' </summary>
    Public Sub SpAddParameters(ByVal ParameterName As String, ByVal ParameterValue As Object)
        Dim ldrnew As DataRow
        Try
            ' The table is created lazily on the first call after construction or after an SpFill,
            ' which discards it.
            If IsNothing(tblParameters) Then
                tblParameters = New DataTable
                tblParameters.Columns.Add("ParameterName")
                tblParameters.Columns.Add("ParameterValue")
            End If
            ' The column names differ here only in case from those declared above, and DataTable
            ' column lookup ignores case when there is no exact match, so both refer to the same
            ' columns.
            ldrnew = tblParameters.NewRow
            ldrnew.Item("Parametername") = ParameterName
            ldrnew.Item("Parametervalue") = ParameterValue
            tblParameters.Rows.Add(ldrnew)

        Catch ex As Exception
            Throw ex

        Finally
            ldrnew = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Runs the procedure named by SpName with every parameter added since the previous SpFill and
    ''' returns its result set as a new DataTable.
    ''' </summary>
    Public Function SpFill() As DataTable

        Dim bConnectionStatus As Boolean = False
        Dim dataAdapt As DbDataAdapter
        Dim cmdFill As DbCommand = wf_DBProvider.CreateCommand
        dataAdapt = wf_DBProvider.CreateDataAdapter()
        Try
            Dim fillTable As New DataTable
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                cmdFill.Transaction = oTransaction

            End If

            ' SpName is not cleared afterwards, so consecutive SpFill calls reuse the same
            ' procedure unless it is set again.
            cmdFill.CommandText = ws_spname
            cmdFill.CommandType = CommandType.StoredProcedure
            ' With no parameters added the procedure is called without arguments.
            If Not IsNothing(tblParameters) Then
                For Each drParam As DataRow In tblParameters.Rows
                    Dim prmFill As DbParameter = cmdFill.CreateParameter
                    prmFill.ParameterName = CStr(drParam.Item("ParameterName"))
                    prmFill.Value = drParam.Item("ParameterValue")
                    cmdFill.Parameters.Add(prmFill)
                Next
            End If
            cmdFill.Connection = oConnection
            dataAdapt.SelectCommand = cmdFill
            dataAdapt.Fill(fillTable)

            ' This method closes a connection it opened here and in the catch block rather than in
            ' Finally, so both the success and failure paths release it before returning or
            ' rethrowing.
            If bConnectionStatus Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing
            End If
            Return fillTable

        Catch ex As Exception
            If bConnectionStatus AndAlso Not IsNothing(oConnection) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing
            End If
            Throw ex

        Finally
            dataAdapt.Dispose()
            cmdFill.Dispose()
            ' Parameters are discarded whether the call succeeded or failed, so a retry after an
            ' error must add them again.
            If Not IsNothing(tblParameters) Then
                tblParameters.Dispose()
            End If
            tblParameters = Nothing
        End Try

    End Function

    ''' <summary>
    ''' Asks the database for its current date, so the value comes from the database host rather
    ''' than the local machine.
    ''' </summary>
    Public Function GetServerDate() As Date
        Dim bConnectionStatus As Boolean = False
        Dim cmdGetVal As DbCommand = wf_DBProvider.CreateCommand
        Try
            If IsNothing(oConnection) Then
                bConnectionStatus = True
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
            Else
                cmdGetVal.Transaction = oTransaction

            End If

            ' Access DATE() returns the date alone, while SQL Server GETDATE() also includes the
            ' time of day.
            If il_dbtype = edbtype.Access Then
                cmdGetVal.CommandText = "SELECT DATE()"
            ElseIf il_dbtype = edbtype.Sql Then
                cmdGetVal.CommandText = "SELECT GETDATE()"
            End If

            cmdGetVal.Connection = oConnection

            ' The returned Object is converted implicitly to Date on return.
            Return cmdGetVal.ExecuteScalar

        Catch ex As Exception
            Throw ex

        Finally
            If (bConnectionStatus) Then
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing   'so required to set obj to nothing
            End If
            cmdGetVal.Dispose()

        End Try

    End Function

    ''' <summary>
    ''' Creates an unconfigured instance; Dbtype and the connection properties must be set before
    ''' any database call.
    ''' </summary>
    Public Sub New()
        MyBase.New()

    End Sub

End Class
