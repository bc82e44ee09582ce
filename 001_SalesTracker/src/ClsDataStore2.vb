Imports System.Data.Common
''' <summary>
''' Only wraps the nested Transaction class; it has no members of its own.
''' </summary>
Public Class ClsDataStore2
    ''' <summary>
    ''' It is a database-level transaction.
    ''' </summary>
    Public Class Transaction

        ''' <summary>
        ''' Shared by BeginTransaction and all statement methods. It is non-Nothing while a
        ''' transaction is open, and also for the duration of a standalone call, which sets it and
        ''' clears it in Finally.
        ''' </summary>
        Dim oConnection As DbConnection
        Dim oTransaction As DbTransaction
        ''' <summary>
        ''' Pending stored-procedure parameters, created on first use by SpAddParameters and
        ''' discarded by SpFill after each run.
        ''' </summary>
        Dim tblParameters As DataTable

        ''' <summary>
        ''' Stored-procedure name that SpFill sends as the CommandText.
        ''' </summary>
        Dim ws_spname As String

        Dim sl_ServerName As String
        Dim sl_DatabaseName As String
        Dim sl_LoginName As String
        Dim sl_Password As String
        Dim sl_dbPath As String
        ''' <summary>
        ''' Defaults to 0, which matches no dbType member, so it must be set before any database
        ''' call.
        ''' </summary>
        Dim ll_dbType As dbType

        Public Property ServerName() As String
            Get
                Return sl_ServerName
            End Get
            Set(ByVal value As String)
                sl_ServerName = value
            End Set
        End Property

        Public Property DatabaseName() As String
            Get
                Return sl_DatabaseName
            End Get
            Set(ByVal value As String)
                sl_DatabaseName = value
            End Set
        End Property

        Public Property LoginName() As String
            Get
                Return sl_LoginName
            End Get
            Set(ByVal value As String)
                sl_LoginName = value
            End Set
        End Property

        Public Property Password() As String
            Get
                Return sl_Password
            End Get
            Set(ByVal value As String)
                sl_Password = value
            End Set
        End Property

        Public Property DatabasePath() As String
            Get
                Return sl_dbPath
            End Get
            Set(ByVal value As String)
                sl_dbPath = value
            End Set
        End Property

        Public Property DatabaseType() As dbType
            Get
                Return ll_dbType
            End Get
            Set(ByVal value As dbType)
                ll_dbType = value
            End Set
        End Property

        ''' <summary>
        ''' Builds the connection string from the properties for the chosen DatabaseType. SQL Server
        ''' uses LoginName and Password rather than integrated security, while Access uses the Jet
        ''' 4.0 OLE DB provider with DatabasePath and the database password. Any other DatabaseType
        ''' yields an empty string.
        ''' </summary>
        Friend Function wf_connection() As String
            Dim sl_ConnectionString As String = ""
            If DatabaseType = dbType.SQLServer Then
                sl_ConnectionString = "Persist Security Info=False;User ID=" & LoginName & ";password=" & Password & ";Initial Catalog=" & DatabaseName & ";Data Source=" & ServerName & ""
            ElseIf DatabaseType = dbType.Access Then
                sl_ConnectionString = "Provider=microsoft.jet.oledb.4.0;data source=" & DatabasePath & ";JET OLEDB:Database Password=" & Password & ";"
            End If

            Return sl_ConnectionString

        End Function

        ''' <summary>
        ''' Picks the provider factory that matches the string built by wf_connection, so the two
        ''' must stay in step: SqlClient for SQLServer and OleDb for Access. For any other type it
        ''' returns Nothing, and the CreateConnection or CreateCommand calls made on that result
        ''' then throw a NullReferenceException.
        ''' </summary>
        Friend Function wf_DBProvider() As DbProviderFactory

            Dim oProvider As DbProviderFactory = Nothing

            If DatabaseType = dbType.SQLServer Then
                oProvider = System.Data.SqlClient.SqlClientFactory.Instance
            ElseIf DatabaseType = dbType.Access Then
                oProvider = System.Data.OleDb.OleDbFactory.Instance
            End If

            Return oProvider

        End Function

        ''' <summary>
        ''' DatabaseType is compared against these two values by wf_connection and wf_DBProvider.
        ''' </summary>
        Public Enum dbType As Long
            Access = 1
            SQLServer = 2
        End Enum
        Public Property SpName() As String
            Get
                Return ws_spname
            End Get
            Set(ByVal value As String)
                ws_spname = value
            End Set
        End Property
        ''' <summary>
        ''' Opens a dedicated connection and starts a transaction on it, and every statement method
        ''' then reuses that connection. If any step fails, the partly built connection is disposed
        ''' and both fields are reset to Nothing so later calls fall back to standalone connections,
        ''' and then the error is rethrown.
        ''' </summary>
        Public Overridable Sub BeginTransaction()
            Try
                oConnection = wf_DBProvider.CreateConnection
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
                oTransaction = oConnection.BeginTransaction
            Catch ex As Exception
                If oConnection IsNot Nothing Then oConnection.Dispose()
                oConnection = Nothing
                oTransaction = Nothing
                Throw ex
            End Try
        End Sub

        ''' <summary>
        ''' Requires a transaction opened by BeginTransaction; if oTransaction is Nothing the call
        ''' throws. After the commit, both objects are disposed and cleared, which returns the
        ''' instance to standalone mode.
        ''' </summary>
        Public Sub CommitTransaction()
            Try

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
        ''' Same contract as CommitTransaction, but it discards the work. If Rollback itself throws,
        ''' the dispose and clear steps are skipped and the fields keep their values.
        ''' </summary>
        Public Sub RollbackTransaction()
            Try

                oTransaction.Rollback()
                oTransaction.Dispose()
                oConnection.Dispose()
                oConnection = Nothing
                oTransaction = Nothing
            Catch ex As Exception
                Throw ex
            End Try
        End Sub


        Public Function InsertStatement(ByVal sqlQuery As String) As Long
            Dim lb_deleteParent As Boolean = False

            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            ' A timeout of 0 means no limit, so the command waits until the database finishes.
            oCommand.CommandTimeout = 0
            Try
                ' lb_deleteParent records that this call owns the connection. Only then does
                ' Finally close it, so a transaction's connection survives the call.
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()

                Else
                    ' A command on a connection with an active local transaction must be enlisted
                    ' in it; SqlClient rejects the command otherwise.
                    oCommand.Transaction = oTransaction
                End If
                oCommand.CommandText = sqlQuery
                oCommand.Connection = oConnection
                oCommand.ExecuteNonQuery()

                ' Reuses the same command object, so in transaction mode the identity query stays
                ' enlisted too.
                oCommand.CommandText = "SELECT @@IDENTITY"
                Dim autoID As Integer = oCommand.ExecuteScalar()
                Return autoID
            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oCommand.Dispose()
            End Try
        End Function


        ''' <summary>
        ''' Returns the rows affected as reported by ExecuteNonQuery, using the same connection
        ''' handling as InsertStatement.
        ''' </summary>
        Public Function UpdateStatement(ByVal sqlQuery As String) As Integer
            Dim lb_deleteParent As Boolean = False

            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            oCommand.CommandTimeout = 0
            Try
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()

                Else
                    oCommand.Transaction = oTransaction
                End If
                oCommand.CommandText = sqlQuery
                oCommand.Connection = oConnection
                Return oCommand.ExecuteNonQuery()
            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oCommand.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Uses the same connection handling as the other statement methods. It sets no
        ''' CommandTimeout, so the provider's default timeout applies here.
        ''' </summary>
        Public Function DeleteStatement(ByVal sqlQuery As String) As Integer
            Dim lb_deleteParent As Boolean = False

            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            Try
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()

                Else
                    oCommand.Transaction = oTransaction
                End If
                oCommand.CommandText = sqlQuery
                oCommand.Connection = oConnection
                ' Holds the number of rows removed, which is 0 when nothing matched.
                Dim iRowsDeleted As Integer = oCommand.ExecuteNonQuery()

                Return iRowsDeleted
            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oCommand.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Returns a new DataTable filled from the query. Fill leaves an already open connection
        ''' open, so closing it stays the job of the Finally block.
        ''' </summary>
        Public Function FillStatement(ByVal sqlQuery As String) As DataTable

            Dim lb_deleteParent As Boolean = False

            Dim oAdapter As DbDataAdapter = wf_DBProvider.CreateDataAdapter()
            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            Try
                Dim resultsTable As New DataTable
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                Else
                    oCommand.Transaction = oTransaction
                End If
                oAdapter.SelectCommand = oCommand
                oAdapter.SelectCommand.CommandText = sqlQuery
                oAdapter.SelectCommand.Connection = oConnection
                oAdapter.Fill(resultsTable)
                Return resultsTable
            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oAdapter.Dispose()
            End Try
        End Function
        ''' <summary>
        ''' Fills the caller's table instead of a new one, so rows are added to what it already
        ''' holds. If that table has a primary key, matching rows are updated rather than
        ''' duplicated.
        ''' </summary>
        Public Sub FillStatement(ByVal sqlQuery As String, ByRef FillTable As DataTable)

            Dim lb_deleteParent As Boolean = False

            Dim oAdapter As DbDataAdapter = wf_DBProvider.CreateDataAdapter()
            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            Try
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                Else
                    oCommand.Transaction = oTransaction
                End If
                oCommand.CommandText = sqlQuery
                oCommand.Connection = oConnection
                oAdapter.SelectCommand = oCommand
                oAdapter.Fill(FillTable)

            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oAdapter.Dispose()
            End Try
        End Sub

        ''' <summary>
        ''' Runs each query, each expected to return a count, and reports whether all of the counts
        ''' are zero. It stops at the first count above zero: counts 0 then 2 return False after the
        ''' second query, and any later queries are not run. An empty collection returns True.
        ''' </summary>
        Public Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean
            Dim lb_deleteParent As Boolean = False

            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            Try
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                Else
                    oCommand.Transaction = oTransaction
                End If
                oCommand.Connection = oConnection
                ' Each item in the Collection is converted to String as it is read.
                For Each sql As String In colsqlQueries
                    oCommand.CommandText = sql
                    ' The scalar is converted to Integer, so a result that is not numeric makes
                    ' the conversion throw.
                    Dim count As Integer = oCommand.ExecuteScalar()
                    If count > 0 Then
                        Return False
                    End If

                Next
                Return True
            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oCommand.Dispose()
            End Try
        End Function

        ''' <summary>
        ''' Returns the first column of the first row. The result is Nothing when the query returns
        ''' no rows, and DBNull when that value is null.
        ''' </summary>
        Public Function GetSingleValue(ByVal sqlQuery As String) As Object

            Dim lb_deleteParent As Boolean = False

            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            Try
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                Else
                    oCommand.Transaction = oTransaction
                End If
                oCommand.CommandText = sqlQuery
                oCommand.Connection = oConnection
                Return oCommand.ExecuteScalar()
            Catch ex As Exception
                Throw ex
            Finally
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oCommand.Dispose()
            End Try
        End Function
        ''' <summary>
        ''' Queues one name/value pair for the next SpFill. Columns added by name alone are
        ''' String-typed, so the value is stored in its string form.
        ''' </summary>
        Public Sub SpAddParameters(ByVal ParameterName As String, ByVal ParameterValue As Object)
            Dim oRow As DataRow = Nothing
            Try
                If IsNothing(tblParameters) Then
                    tblParameters = New DataTable
                    tblParameters.Columns.Add("ParameterName")
                    tblParameters.Columns.Add("ParameterValue")
                End If
                oRow = tblParameters.NewRow()
                ' Column lookup in a DataTable ignores case when the name is unambiguous, so
                ' "Parametername" resolves to the ParameterName column.
                oRow("Parametername") = ParameterName
                oRow("Parametervalue") = ParameterValue
                tblParameters.Rows.Add(oRow)
            Catch ex As Exception
                Throw ex
            Finally
                oRow = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' Runs the stored procedure named by SpName with the queued parameters and returns its
        ''' rows in a new table. Parameters are sent in the order they were added, with their values
        ''' as strings.
        ''' </summary>
        Public Function SpFill() As DataTable

            Dim lb_deleteParent As Boolean = False

            Dim oCommand As DbCommand = wf_DBProvider.CreateCommand()
            Dim oAdapter As DbDataAdapter = wf_DBProvider.CreateDataAdapter()
            Try

                Dim resulttable As New DataTable
                If IsNothing(oConnection) Then
                    lb_deleteParent = True
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                Else
                    oCommand.Transaction = oTransaction
                End If
                oCommand.CommandText = ws_spname
                ' With StoredProcedure, the CommandText is only the procedure name and the
                ' parameters travel separately.
                oCommand.CommandType = CommandType.StoredProcedure
                oCommand.Connection = oConnection

                If tblParameters IsNot Nothing Then
                    For Each oRow As DataRow In tblParameters.Rows()
                        Dim oParameter As DbParameter = oCommand.CreateParameter()
                        oParameter.ParameterName = oRow("ParameterName")
                        oParameter.Value = oRow("ParameterValue")
                        oCommand.Parameters.Add(oParameter)
                    Next
                End If
                oAdapter.SelectCommand = oCommand
                oAdapter.Fill(resulttable)
                Return resulttable
            Catch ex As Exception
                Throw ex
            Finally

                'lets release the memory
                If lb_deleteParent Then
                    oConnection.Close()
                    oConnection.Dispose()
                    oConnection = Nothing
                End If
                oAdapter.Dispose()
                oCommand.Dispose()
                ' The queued parameters are dropped whether the call succeeded or failed, so each
                ' SpFill needs its own SpAddParameters calls.
                If tblParameters IsNot Nothing Then
                    tblParameters.Dispose()
                End If
                tblParameters = Nothing

            End Try
        End Function
    End Class

End Class
