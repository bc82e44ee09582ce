' Gives the rest of the program one place to run SQL text and stored procedures against a
' database, returning row counts, new identity values, single values or filled DataTables.
' wf_DBProvider chooses a SqlClient or OleDb factory from the global license and edition values,
' and every connection, command and adapter comes from that factory so their types match. The
' shared methods of Access each open a connection, run one statement and close it. A Transaction
' instance keeps one connection and transaction across calls. Its methods join that transaction
' after BeginTransaction and until CommitTransaction or RollbackTransaction; otherwise each call
' opens and closes its own connection.
Imports System.Data.Oledb

Public Class clsDataStore

    ''' <summary>
    ''' Called again by every method for each object it creates, so the provider choice is made
    ''' fresh on each call rather than cached. Mixing objects from two factories fails, for example
    ''' an OleDb command on a SqlClient connection, so all objects for one statement must come from
    ''' here.
    ''' </summary>
    Private Shared Function wf_DBProvider() As Data.Common.DbProviderFactory
        Dim oDBprovider As Data.Common.DbProviderFactory = Nothing
        ' Any one of the three tests selects SqlClient. For example, lg_LicenseType = 1 with
        ' lg_Edition = 5 still gives SqlClient, and lg_Edition = 4 with any other license type
        ' gives OleDb.
        If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
            oDBprovider = Data.SqlClient.SqlClientFactory.Instance
        Else
            oDBprovider = Data.OleDb.OleDbFactory.Instance
        End If

        Return oDBprovider
    End Function

    ''' <summary>
    ''' Stateless helpers: each call builds its own connection from wf_connection, runs the
    ''' statement outside any transaction and disposes everything in Finally, whether it succeeds or
    ''' fails.
    ''' </summary>
    Public Class Access
        ''' <summary>
        ''' Runs an INSERT, then reads the identity value it produced, using the same open
        ''' connection.
        ''' </summary>
        Public Shared Function InsertStatement(ByVal sqlQuery As String) As Long
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                oCmd.ExecuteNonQuery()
                ' @@IDENTITY gives the last identity value generated on this connection. Re-using
                ' the same command and connection, before Finally closes it, is what ties the
                ' value to the insert just run.
                oCmd.CommandText = "SELECT @@IDENTITY"
                Dim lAutoNumber As Integer
                ' ExecuteScalar returns an Object, and the assignment converts it to Integer. That
                ' widens back to Long on return.
                lAutoNumber = oCmd.ExecuteScalar()
                Return lAutoNumber
            Catch ex As Exception
                Throw ex
            Finally
                ' Runs on success and on error, so the connection is released even when
                ' ExecuteNonQuery throws.
                oCmd.Dispose()
                oConnection.Close()
                oConnection.Dispose()
                oConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the affected-row count that ExecuteNonQuery reports for the statement.
        ''' </summary>
        Public Shared Function UpdateStatement(ByVal sqlQuery As String) As Integer
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand

            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                Return (oCmd.ExecuteNonQuery())

            Catch ex As Exception
                Throw ex
            Finally
                oConnection.Close()
                oCmd.Dispose()
                oConnection.Dispose()
                oConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Same flow as UpdateStatement. It is kept separate so callers name their intent; the
        ''' count is the rows the statement removed.
        ''' </summary>
        Public Shared Function DeleteStatement(ByVal sqlQuery As String) As Integer
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand

            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()

                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection

                Return oCmd.ExecuteNonQuery()

            Catch ex As Exception
                Throw ex
            Finally
                oConnection.Close()
                oCmd.Dispose()
                oConnection.Dispose()
                oConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns a new DataTable holding the query result. Its columns are created by the adapter
        ''' from the result set.
        ''' </summary>
        Public Shared Function FillStatement(ByVal sqlQuery As String) As DataTable
            Dim tblTemp As New DataTable

            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand

            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()

                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                oDa.SelectCommand = oCmd
                ' The connection is already open, so Fill uses it as is. Finally then disposes it,
                ' which also closes it.
                oDa.Fill(tblTemp)
                Return tblTemp

            Catch ex As Exception
                Throw ex
            Finally
                oConnection.Dispose()
                oCmd.Dispose()
                oDa.Dispose()
                oConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' FillStatement with Values passed as the parameters @p0, @p1 ... of sqlQuery. A statement
        ''' that returns no rows runs the same way and gives an empty table.
        ''' </summary>
        Public Shared Function FillStatement_Param(ByVal sqlQuery As String, ByVal ParamArray Values() As Object) As DataTable
            Dim tblTemp As New DataTable
            ' The Using block disposes the connection, adapter and command even when Open,
            ' parameter binding or Fill throws. Callers receive the exception unchanged.
            Using oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection, oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter, oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()
                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                ' Binds the ParamArray in order. With no Values, the statement runs with no
                ' parameters.
                wp_AddParameters(oCmd, Values)
                oDa.SelectCommand = oCmd
                oDa.Fill(tblTemp)
            End Using
            Return tblTemp
        End Function

        ''' <summary>Values as the parameters @p0, @p1 ... of oCmd.</summary>
        Private Shared Sub wp_AddParameters(ByVal oCmd As Data.Common.DbCommand, ByVal Values() As Object)
            ' Values(0) becomes @p0, Values(1) becomes @p1, and so on. For example, ("... WHERE Id
            ' = @p0 AND Name = @p1", 5, "A") binds @p0 = 5 and @p1 = "A". An empty array adds
            ' nothing.
            For li_Index As Integer = 0 To Values.Length - 1
                Dim oParam As Data.Common.DbParameter = oCmd.CreateParameter
                ' The names follow array order, so providers that bind by position, as OleDb does,
                ' still match each placeholder to its value.
                oParam.ParameterName = "@p" & li_Index
                oParam.Value = Values(li_Index)
                oCmd.Parameters.Add(oParam)
            Next
        End Sub

        ''' <summary>
        ''' Fills the caller's existing table instead of returning a new one. The table must already
        ''' exist, since Fill needs an instance.
        ''' </summary>
        Public Shared Sub FillStatement(ByVal sqlQuery As String, ByRef Filltable As DataTable)
            Dim tblTemp As New DataTable
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand

            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()

                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                oDa.SelectCommand = oCmd

                ' Fill adds to whatever rows Filltable already holds. Where the table has a
                ' primary key, incoming rows with a matching key update the existing rows instead
                ' of adding new ones.
                oDa.Fill(Filltable)
                Return

            Catch ex As Exception
                Throw ex
            Finally
                oDa.Dispose()
                oConnection.Dispose()
                oCmd.Dispose()
                oConnection = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' Identical to the ByRef FillStatement, except the connection string comes from
        ''' wf_Connection_Temp.
        ''' </summary>
        Public Shared Sub FillStatement_Temp(ByVal sqlQuery As String, ByRef Filltable As DataTable)
            Dim tblTemp As New DataTable
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand

            Try
                ' Only this line differs from FillStatement. The provider is still chosen by
                ' wf_DBProvider, so that connection string must suit the same provider.
                oConnection.ConnectionString = wf_Connection_Temp()
                oConnection.Open()

                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                oDa.SelectCommand = oCmd

                oDa.Fill(Filltable)
                Return

            Catch ex As Exception
                Throw ex
            Finally
                oDa.Dispose()
                oConnection.Dispose()
                oCmd.Dispose()
                oConnection = Nothing
            End Try
        End Sub

        ''' <summary>
        ''' Each query is expected to return a count as its first column. Returns False as soon as
        ''' one count is above zero, and True only when every query returns zero or less.
        ''' </summary>
        Public Shared Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean
            Dim recCount As Integer
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand

            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()

                oCmd.Connection = oConnection
                ' One command and connection are reused for all queries. Later queries do not run
                ' once an earlier one returns a positive count, and an empty collection gives
                ' True.
                For Each sqlQuery As String In colsqlQueries
                    oCmd.CommandText = sqlQuery
                    ' A query returning no rows makes ExecuteScalar return Nothing, which converts
                    ' to 0, so it counts as nothing referencing the record.
                    recCount = oCmd.ExecuteScalar

                    If recCount > 0 Then
                        Return False
                    End If

                Next

                Return True
            Catch ex As Exception
                Throw ex
            Finally
                oConnection.Close()
                oCmd.Dispose()
                oConnection.Dispose()
                oConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Returns the first column of the first row exactly as the provider gives it, or Nothing
        ''' when there are no rows. Callers convert the result themselves.
        ''' </summary>
        Public Shared Function GetSingleValue(ByVal sqlQuery As String) As Object
            Dim oConnection As Data.Common.DbConnection = wf_DBProvider.CreateConnection
            Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
            Try
                oConnection.ConnectionString = wf_connection()
                oConnection.Open()

                oCmd.CommandText = sqlQuery
                oCmd.Connection = oConnection
                Return oCmd.ExecuteScalar
            Catch ex As Exception
                Throw ex
            Finally
                oConnection.Close()
                oConnection.Dispose()
                oCmd.Dispose()
                oConnection = Nothing
            End Try
        End Function

        ''' <summary>
        ''' Holds one connection and transaction across calls. The expected order is
        ''' BeginTransaction, any statements, then CommitTransaction or RollbackTransaction. Methods
        ''' called while oConnection is Nothing run standalone on a short-lived connection.
        ''' </summary>
        Public Class Transaction
            ''' <summary>
            ''' Serves as the mode switch for every method below. Nothing means standalone; set
            ''' means enlist in oTransaction.
            ''' </summary>
            Private oConnection As Data.Common.DbConnection
            ''' <summary>
            ''' Set together with oConnection by the Begin methods, and cleared together with it on
            ''' commit, rollback or a failed begin.
            ''' </summary>
            Private oTransaction As Data.Common.DbTransaction
            ''' <summary>
            ''' Parameters collected by SpAddParameters for the next SpFill only. SpFill clears it
            ''' whether it succeeds or fails.
            ''' </summary>
            Private tblParameters As DataTable
            ''' <summary>
            ''' Name of the stored procedure that SpFill runs, set through SpName.
            ''' </summary>
            Private ws_spname As String

            Property SpName() As String
                Get
                    Return ws_spname
                End Get
                Set(ByVal Value As String)
                    ws_spname = Value
                End Set
            End Property

            ''' <summary>
            ''' Opens the connection that later calls share and starts the transaction on it.
            ''' </summary>
            Public Sub BeginTransaction()
                Try
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_connection()
                    oConnection.Open()
                    ' From here on, every method of this instance sees oConnection set and
                    ' attaches its command to this transaction.
                    oTransaction = oConnection.BeginTransaction
                Catch ex As Exception
                    ' On failure, disposes the half-opened connection and clears both fields, so
                    ' the instance stays in standalone mode and does not hold a connection without
                    ' a transaction.
                    If Not IsNothing(oConnection) Then oConnection.Dispose()
                    oConnection = Nothing
                    oTransaction = Nothing
                    Throw ex
                End Try
            End Sub
            ''' <summary>
            ''' Same as BeginTransaction, but the connection string comes from
            ''' wf_SQL_Connection_Temp. Later transactional calls, including those built on
            ''' wf_connection, run on that connection.
            ''' </summary>
            Public Sub BeginTransaction_SQL_Temp()
                Try
                    oConnection = wf_DBProvider.CreateConnection
                    oConnection.ConnectionString = wf_SQL_Connection_Temp()
                    oConnection.Open()
                    oTransaction = oConnection.BeginTransaction
                Catch ex As Exception
                    If Not IsNothing(oConnection) Then oConnection.Dispose()
                    oConnection = Nothing
                    oTransaction = Nothing
                    Throw ex
                End Try
            End Sub
            ''' <summary>
            ''' Call only after a Begin method. Otherwise oTransaction is Nothing and the commit
            ''' throws, a failure that is rethrown to the caller.
            ''' </summary>
            Public Sub CommitTransaction()
                Try
                    ' The connection is disposed right after commit and both fields are cleared, so
                    ' further statements on this instance run standalone or after a new BeginTransaction.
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
            ''' Undoes every statement run since the Begin method, then releases and clears the
            ''' connection as CommitTransaction does. Like it, this needs an active transaction.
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

            ''' <summary>
            ''' Inside a transaction, the insert and the identity read share the connection and
            ''' transaction, so the new value is available before commit.
            ''' </summary>
            Public Function InsertStatement(ByVal sqlQuery As String) As Long
                Dim bFlag As Boolean = False
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    ' The bFlag pattern recurs below: True marks a connection this call opened and
                    ' must close. False means the connection belongs to the transaction and is
                    ' left open.
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        ' Commands on a connection with an open transaction must carry that
                        ' transaction, or the provider rejects them.
                        oCmd.Transaction = oTransaction
                    End If
                    oCmd.CommandText = sqlQuery
                    oCmd.Connection = oConnection
                    oCmd.ExecuteNonQuery()
                    ' Reads the identity on the same connection as the insert, as in
                    ' Access.InsertStatement.
                    oCmd.CommandText = "SELECT @@IDENTITY"
                    Dim lAutoNumber As Integer
                    lAutoNumber = oCmd.ExecuteScalar()
                    Return lAutoNumber
                Catch ex As Exception
                    Throw ex
                Finally
                    ' Only a connection opened by this call is closed. Closing the shared one
                    ' would end the caller's transaction.
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oCmd.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Returns the affected-row count, within the transaction when one is active.
            ''' </summary>
            Public Function UpdateStatement(ByVal sqlQuery As String) As Integer
                Dim bFlag As Boolean = False
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oCmd.Transaction = oTransaction
                    End If

                    oCmd.CommandText = sqlQuery
                    oCmd.Connection = oConnection
                    Return oCmd.ExecuteNonQuery()

                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oCmd.Dispose()
                End Try
            End Function
            ''' <summary>
            ''' UpdateStatement with Values passed as the parameters @p0, @p1 ... of sqlQuery, run in
            ''' the transaction begun (BeginTransaction first).
            ''' </summary>
            Public Function UpdateStatement_Param(ByVal sqlQuery As String, ByVal ParamArray Values() As Object) As Integer
                ' Unlike the other methods, this one has no standalone branch. Without a prior
                ' Begin method, oConnection is Nothing and execution fails.
                Using oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                    ' Uses the transaction's connection and transaction directly; parameters are
                    ' bound as in Access.FillStatement_Param.
                    oCmd.Connection = oConnection
                    oCmd.Transaction = oTransaction
                    oCmd.CommandText = sqlQuery
                    wp_AddParameters(oCmd, Values)
                    Return oCmd.ExecuteNonQuery()
                End Using
            End Function
            ''' <summary>
            ''' The standalone branch connects through wf_SQL_Connection_Temp. Inside a transaction,
            ''' it uses whichever connection the Begin method opened.
            ''' </summary>
            Public Function UpdateStatement_SQL_Temp(ByVal sqlQuery As String) As Integer
                Dim bFlag As Boolean = False
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_SQL_Connection_Temp()
                        oConnection.Open()
                    Else
                        oCmd.Transaction = oTransaction
                    End If

                    oCmd.CommandText = sqlQuery
                    oCmd.Connection = oConnection
                    Return oCmd.ExecuteNonQuery()

                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oCmd.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Returns the affected-row count, following the same standalone or transactional rule
            ''' as UpdateStatement.
            ''' </summary>
            Public Function DeleteStatement(ByVal sqlQuery As String) As Integer
                Dim bFlag As Boolean = False
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oCmd.Transaction = oTransaction
                    End If
                    oCmd.CommandText = sqlQuery
                    oCmd.Connection = oConnection
                    Return oCmd.ExecuteNonQuery()
                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oCmd.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Returns a new DataTable. Inside a transaction, the read can see rows written earlier
            ''' in the same transaction but not yet committed.
            ''' </summary>
            Public Function FillStatement(ByVal sqlQuery As String) As DataTable
                Dim bFlag As Boolean = False
                Dim oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    Dim tblTemp As New DataTable
                    ' The adapter's SelectCommand is the command configured below, so transaction,
                    ' text and connection are set through it.
                    oDa.SelectCommand = oCmd
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oDa.SelectCommand.Transaction = oTransaction
                    End If
                    oDa.SelectCommand.CommandText = sqlQuery
                    oDa.SelectCommand.Connection = oConnection
                    oDa.Fill(tblTemp)
                    Return tblTemp
                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oDa.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Fills the caller's table. It appends rows, or merges them by primary key, exactly as
            ''' the Access overload does.
            ''' </summary>
            Public Sub FillStatement(ByVal sqlQuery As String, ByRef FillTable As DataTable)
                Dim bFlag As Boolean = False
                Dim oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter
                Try
                    ' The command is created straight into SelectCommand and is disposed only
                    ' along with the adapter.
                    oDa.SelectCommand = wf_DBProvider.CreateCommand
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oDa.SelectCommand.Transaction = oTransaction
                    End If
                    oDa.SelectCommand.CommandText = sqlQuery
                    oDa.SelectCommand.Connection = oConnection
                    oDa.Fill(FillTable)
                    Return
                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oDa.Dispose()
                End Try
            End Sub

            ''' <summary>
            ''' Same count checks as Access.CanDeleteStatements. Inside a transaction, the counts
            ''' include changes the transaction has not yet committed.
            ''' </summary>
            Public Function CanDeleteStatements(ByVal colsqlQueries As Collection) As Boolean
                Dim bFlag As Boolean = False
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    Dim reccount As Integer
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oCmd.Transaction = oTransaction
                    End If
                    oCmd.Connection = oConnection
                    For Each sqlQuery As String In colsqlQueries
                        oCmd.CommandText = sqlQuery
                        ' No rows gives Nothing, which converts to 0 and lets the loop continue.
                        reccount = oCmd.ExecuteScalar
                        If reccount > 0 Then
                            Return False
                        End If
                    Next
                    Return True
                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oCmd.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Returns the raw first value, or Nothing when there are no rows, joining the
            ''' transaction when one is active.
            ''' </summary>
            Public Function GetSingleValue(ByVal sqlQuery As String) As Object
                Dim bFlag As Boolean = False
                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Try
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oCmd.Transaction = oTransaction
                    End If
                    oCmd.CommandText = sqlQuery
                    oCmd.Connection = oConnection
                    Return oCmd.ExecuteScalar
                Catch ex As Exception
                    Throw ex
                Finally
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    oCmd.Dispose()
                End Try
            End Function

            ''' <summary>
            ''' Queues one named parameter for the next SpFill. Parameters are bound in the order
            ''' they were added.
            ''' </summary>
            Public Sub SpAddParameters(ByVal ParameterName As String, ByVal ParameterValue As Object)
                Dim oDr As DataRow
                Try
                    ' The table is created lazily on the first call after each SpFill, which
                    ' resets it to Nothing.
                    If IsNothing(tblParameters) Then
                        tblParameters = New DataTable
                        ' Columns added with only a name are of type String, so each value is
                        ' stored, and later bound, as its text form.
                        tblParameters.Columns.Add("ParameterName")
                        tblParameters.Columns.Add("ParameterValue")
                    End If

                    oDr = tblParameters.NewRow()
                    ' Column lookup by name ignores case here, so "Parametername" finds the column
                    ' "ParameterName".
                    oDr.Item("Parametername") = ParameterName
                    oDr.Item("Parametervalue") = ParameterValue
                    tblParameters.Rows.Add(oDr)
                Catch ex As Exception
                    Throw ex
                Finally
                    oDr = Nothing
                End Try
            End Sub

            ''' <summary>
            ''' Runs the procedure named by SpName with the queued parameters and returns its first
            ''' result as a table.
            ''' </summary>
            Public Function SpFill() As DataTable
                Dim bFlag As Boolean = False

                Dim oCmd As Data.Common.DbCommand = wf_DBProvider.CreateCommand
                Dim oDa As Data.Common.DbDataAdapter = wf_DBProvider.CreateDataAdapter
                Try
                    Dim tblTemp As New DataTable
                    Dim oDr As DataRow
                    If IsNothing(oConnection) Then
                        bFlag = True
                        oConnection = wf_DBProvider.CreateConnection
                        oConnection.ConnectionString = wf_connection()
                        oConnection.Open()
                    Else
                        oCmd.Transaction = oTransaction
                    End If
                    ' SpName must be set beforehand. The command text is the procedure name, not
                    ' SQL.
                    oCmd.CommandText = ws_spname
                    ' With CommandType StoredProcedure, the provider calls ws_spname directly and
                    ' passes the parameters by name or position, as the provider does.
                    oCmd.CommandType = CommandType.StoredProcedure
                    oCmd.Connection = oConnection
                    ' When SpAddParameters was never called, tblParameters is Nothing and the
                    ' procedure runs without parameters.
                    If Not IsNothing(tblParameters) Then
                    ' Each queued row becomes one command parameter, in the order it was added.
                    For Each oDr In tblParameters.Rows
                        Dim oParam As Data.Common.DbParameter = oCmd.CreateParameter()
                        oParam.ParameterName = oDr("ParameterName")
                        oParam.Value = oDr("ParameterValue")
                        oCmd.Parameters.Add(oParam)
                    Next
                    End If

                    oDa.SelectCommand = oCmd
                    oDa.Fill(tblTemp)

                    ' A connection opened here is closed on success here and on error in Catch. Inside
                    ' a transaction the connection is left open for the caller to commit or roll back.
                    If bFlag = True Then
                        oConnection.Close()
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If

                    Return tblTemp

                Catch ex As Exception
                    If bFlag = True AndAlso Not IsNothing(oConnection) Then
                        oConnection.Dispose()
                        oConnection = Nothing
                    End If
                    Throw ex
                Finally
                    ' Runs on success and failure alike, so queued parameters never carry over to
                    ' a later SpFill on this instance.
                    oDa.Dispose()
                    oCmd.Dispose()
                    If Not IsNothing(tblParameters) Then tblParameters.Dispose()
                    tblParameters = Nothing
                End Try
            End Function

        End Class

    End Class

End Class
