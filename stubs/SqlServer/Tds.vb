' Stand-in for SQL Server (this project only): one client session speaking the TDS that Mono's
' System.Data.SqlClient sends (PRELOGIN, LOGIN7, SQL batches, transaction-manager requests, attention),
' answered from a SQLite file per database.
Imports System.IO
Imports System.Linq
Imports System.Net.Sockets
Imports System.Text
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>An error sent back as an ERROR token with SQL Server's number.</summary>
Public Class SqlError
    Inherits Exception
    Public ReadOnly Number As Integer
    Public ReadOnly Severity As Byte
    Public Sub New(ByVal number As Integer, ByVal message As String, Optional ByVal severity As Byte = 16)
        MyBase.New(message)
        Me.Number = number : Me.Severity = severity
    End Sub
End Class

''' <summary>The tokens of one reply.</summary>
Public Class TdsOut
    Public ReadOnly M As New MemoryStream
    Public DoneToken As Byte = &HFD ' DONE; DONEINPROC (&HFF) for the statements of an RPC, DONEPROC (&HFE) to end it
    Public Shared ReadOnly Collation As Byte() = {&H9, &H4, &HD0, &H0, &H34} ' SQL_Latin1_General_CP1_CI_AS

    Public Sub B(ByVal ParamArray v As Byte())
        M.Write(v, 0, v.Length)
    End Sub
    Public Sub U16(ByVal v As Integer)
        B(CByte(v And &HFF), CByte((v >> 8) And &HFF))
    End Sub
    Public Sub I32(ByVal v As Integer)
        B(BitConverter.GetBytes(v))
    End Sub
    Public Sub I64(ByVal v As Long)
        B(BitConverter.GetBytes(v))
    End Sub
    Public Sub BVar(ByVal s As String)
        B(CByte(s.Length)) : B(Encoding.Unicode.GetBytes(s))
    End Sub
    Public Sub Done(ByVal status As Integer, ByVal curCmd As Integer, ByVal count As Long)
        B(DoneToken) : U16(status) : U16(curCmd) : I64(count)
    End Sub
    Public Sub EnvStr(ByVal type As Byte, ByVal nv As String, ByVal ov As String)
        B(&HE3) : U16(3 + 2 * (nv.Length + ov.Length)) : B(type) : BVar(nv) : BVar(ov)
    End Sub
    Public Sub EnvBin(ByVal type As Byte, ByVal nv As Byte(), ByVal ov As Byte())
        B(&HE3) : U16(3 + nv.Length + ov.Length) : B(type, CByte(nv.Length)) : B(nv) : B(CByte(ov.Length)) : B(ov)
    End Sub
    Public Sub Err(ByVal e As SqlError)
        Dim msg As String = e.Message, srv As String = "SALESTRACKER"
        B(&HAA) : U16(4 + 1 + 1 + 2 + msg.Length * 2 + 1 + srv.Length * 2 + 1 + 4)
        I32(e.Number) : B(1, e.Severity) : U16(msg.Length) : B(Encoding.Unicode.GetBytes(msg)) : BVar(srv) : BVar("") : I32(1)
    End Sub
End Class

Public Class Session
    Private Shared NextTran As Long
    ''' <summary>The connection of each database's open transaction (SQLite locks the whole file, SQL Server only rows).</summary>
    Private Shared ReadOnly OpenTrans As New Dictionary(Of String, SqliteConnection)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly Client As TcpClient
    Private ReadOnly Net As NetworkStream
    Private PacketSize As Integer = 4096
    Private PacketId As Byte
    Private LoginDb As String = "master"
    Private Db As String = "master"
    Private Conn As SqliteConnection
    Private ReadOnly Conns As New Dictionary(Of String, SqliteConnection)(StringComparer.OrdinalIgnoreCase)
    Private ReadOnly TranConns As New List(Of SqliteConnection)
    Private TranId As Long
    Private Identity As String = "NULL"
    Private Args As List(Of KeyValuePair(Of String, Object))

    Public Sub New(ByVal c As TcpClient)
        Client = c : Net = c.GetStream()
    End Sub

    Public Sub Run()
        Try
            Do
                Dim type As Integer, status As Integer
                Dim msg As Byte() = ReadMessage(type, status)
                If msg Is Nothing Then Exit Do
                If (status And &H8) <> 0 Then ResetSession()
                Dim o As New TdsOut
                Select Case type
                    Case &H12 : PreLogin(o)
                    Case &H10
                        If Not Login(msg, o) Then Send(o) : Exit Do
                    Case &H1
                        Dim h As Integer = BitConverter.ToInt32(msg, 0)
                        Batch(Encoding.Unicode.GetString(msg, h, msg.Length - h), o)
                    Case &H3 : Rpc(msg, o)
                    Case &HE : TranRequest(msg, o)
                    Case &H6 : o.Done(&H20, 0, 0) ' attention: the request has already been answered
                    Case Else
                        o.Err(New SqlError(50000, "This stand-in takes SQL batches and sp_executesql only.")) : o.Done(2, 0, 0)
                End Select
                Send(o)
            Loop
        Catch ex As IOException
        Catch ex As ObjectDisposedException
        Catch ex As Exception
            Console.Error.WriteLine(ex)
        Finally
            EndTransaction("ROLLBACK")
            For Each c In Conns.Values : c.Dispose() : Next
            Client.Close()
        End Try
    End Sub

    Private Function ReadExact(ByVal n As Integer) As Byte()
        Dim b(n - 1) As Byte
        Dim got As Integer = 0
        While got < n
            Dim k As Integer = Net.Read(b, got, n - got)
            If k <= 0 Then Return Nothing
            got += k
        End While
        Return b
    End Function

    ''' <summary>Reads packets up to the end-of-message flag; Nothing when the client has gone.</summary>
    Private Function ReadMessage(ByRef type As Integer, ByRef status As Integer) As Byte()
        Dim body As New MemoryStream
        Dim first As Boolean = True
        Do
            Dim h As Byte() = ReadExact(8)
            If h Is Nothing Then Return Nothing
            If first Then type = h(0) : status = h(1) : first = False
            Dim len As Integer = (CInt(h(2)) << 8) Or h(3)
            Dim d As Byte() = ReadExact(len - 8)
            If d Is Nothing Then Return Nothing
            body.Write(d, 0, d.Length)
            If (h(1) And 1) <> 0 Then Exit Do
        Loop
        Return body.ToArray()
    End Function

    Private Sub Send(ByVal o As TdsOut)
        Dim data As Byte() = o.M.ToArray()
        Dim room As Integer = PacketSize - 8
        Dim pos As Integer = 0
        Do
            Dim n As Integer = Math.Min(room, data.Length - pos)
            Dim last As Boolean = pos + n >= data.Length
            Dim p(n + 7) As Byte
            p(0) = 4 : p(1) = CByte(If(last, 1, 0)) : p(2) = CByte((n + 8) >> 8) : p(3) = CByte((n + 8) And &HFF)
            ' Each session here writes 51 as the process id in every packet header, while SQL
            ' Server puts each session's own process id there.
            p(4) = 0 : p(5) = 51 : p(6) = PacketId : p(7) = 0
            PacketId = CByte((PacketId + 1) And &HFF)
            Array.Copy(data, pos, p, 8, n)
            Net.Write(p, 0, p.Length)
            pos += n
            If last Then Exit Do
        Loop
    End Sub

    Private Sub PreLogin(ByVal o As TdsOut)
        ' VERSION 11.0, ENCRYPTION not supported, INSTOPT ok, MARS off.
        o.B(0, 0, 21, 0, 6, 1, 0, 27, 0, 1, 2, 0, 28, 0, 1, 4, 0, 29, 0, 1, &HFF)
        o.B(11, 0, &HB, &HB8, 0, 0, 2, 0, 0)
    End Sub

    ''' <summary>
    ''' Any user name and password are accepted and only the database is checked; SQL Server
    ''' authenticates the login and answers 18456 to a wrong password.
    ''' </summary>
    Private Function Login(ByVal m As Byte(), ByVal o As TdsOut) As Boolean
        Dim field = Function(off As Integer) Encoding.Unicode.GetString(m, BitConverter.ToUInt16(m, off), 2 * BitConverter.ToUInt16(m, off + 2))
        Dim user As String = field(40)
        Dim dbName As String = field(68)
        If dbName = "" Then dbName = "master"
        PacketSize = Math.Max(512, Math.Min(32767, BitConverter.ToInt32(m, 8)))
        Try
            Conn = GetConn(dbName)
        Catch ex As Exception
            If Not TypeOf ex Is SqlError Then Console.Error.WriteLine(ex)
            o.Err(New SqlError(4060, "Cannot open database """ & dbName & """ requested by the login. The login failed.", 11))
            o.Err(New SqlError(18456, "Login failed for user '" & user & "'.", 14))
            o.Done(2, 0, 0)
            Return False
        End Try
        LoginDb = dbName : Db = dbName
        o.EnvStr(1, dbName, "master")
        o.EnvBin(7, TdsOut.Collation, {})
        o.EnvStr(4, PacketSize.ToString(), "4096")
        Dim prog As String = "Microsoft SQL Server"
        o.B(&HAD) : o.U16(1 + 4 + 1 + prog.Length * 2 + 4) : o.B(1, &H74, 0, 0, 4) : o.BVar(prog) : o.B(11, 0, &HB, &HB8)
        o.Done(0, 0, 0)
        Return True
    End Function

    Private Function GetConn(ByVal name As String) As SqliteConnection
        Dim c As SqliteConnection = Nothing
        If Conns.TryGetValue(name, c) Then Return c
        Dim file As String = DbFile(name)
        If Not IO.File.Exists(file) AndAlso Not name.Equals("master", StringComparison.OrdinalIgnoreCase) Then
            Throw New SqlError(911, "Database '" & name & "' does not exist. Make sure that the name is entered correctly.")
        End If
        c = OpenDb(file)
        Conns(name) = c
        Return c
    End Function

    ''' <summary>A pooled connection is reused: back to the login database, with no transaction open.</summary>
    Private Sub ResetSession()
        EndTransaction("ROLLBACK")
        Conn = GetConn(LoginDb) : Db = LoginDb : Identity = "NULL"
    End Sub

    Private Sub EndTransaction(ByVal verb As String)
        EndOpenTrans()
        For Each c In TranConns
            Try
                NonQuery(c, verb)
            Catch ex As SqliteException
            End Try
        Next
        TranConns.Clear()
    End Sub

    Private Sub EndOpenTrans()
        SyncLock OpenTrans
            For Each k In OpenTrans.Where(Function(p) TranConns.Contains(p.Value)).Select(Function(p) p.Key).ToList()
                OpenTrans.Remove(k)
            Next
        End SyncLock
    End Sub

    Private Sub TranRequest(ByVal m As Byte(), ByVal o As TdsOut)
        Dim req As Integer = BitConverter.ToUInt16(m, BitConverter.ToInt32(m, 0))
        Try
            ' Only begin, commit and rollback act here. The isolation level in a begin request is
            ' ignored, and any other transaction-manager request, such as a save point, gets a
            ' plain DONE and changes nothing. SQL Server carries these out.
            Select Case req
                Case 5 ' begin
                    NonQuery(Conn, "BEGIN")
                    TranConns.Add(Conn)
                    SyncLock OpenTrans : OpenTrans(Db) = Conn : End SyncLock
                    TranId = Threading.Interlocked.Increment(NextTran)
                    o.EnvBin(8, BitConverter.GetBytes(TranId), {})
                Case 7, 8 ' commit, rollback
                    Dim verb As String = If(req = 7, "COMMIT", "ROLLBACK")
                    EndOpenTrans()
                    For Each c In TranConns : NonQuery(c, verb) : Next
                    TranConns.Clear()
                    o.EnvBin(CByte(If(req = 7, 9, 10)), {}, BitConverter.GetBytes(TranId))
            End Select
            o.Done(0, 0, 0)
        Catch ex As Exception
            o.Err(ToSqlError(ex)) : o.Done(2, 0, 0)
        End Try
    End Sub

    ''' <summary>Runs each statement of the text; False after an error, which ends the batch as in SQL Server's compile errors.</summary>
    Private Function Batch(ByVal sql As String, ByVal o As TdsOut, Optional ByVal inProc As Boolean = False) As Boolean
        Dim parts = Translator.Split(sql)
        If parts.Count = 0 AndAlso Not inProc Then o.Done(0, 0, 0)
        For i = 0 To parts.Count - 1
            Dim more As Integer = If(inProc OrElse i < parts.Count - 1, 1, 0)
            Try
                Execute(Translate(parts(i), Identity), o, more)
            Catch ex As Exception
                ' Any failing statement ends the batch here. With XACT_ABORT off, SQL Server ends
                ' it only for errors such as compile errors and runs on after statement errors
                ' like a duplicate key.
                o.Err(ToSqlError(ex)) : o.Done(2 Or If(inProc, 1, 0), 0, 0)
                Return False
            End Try
        Next
        Return True
    End Function

    ''' <summary>sp_executesql, which SqlClient sends for a command with parameters: the statement runs with the values bound by name.</summary>
    Private Sub Rpc(ByVal m As Byte(), ByVal o As TdsOut)
        Dim r As New TdsIn(m, BitConverter.ToInt32(m, 0))
        Dim nameLen As Integer = r.U16()
        Dim name As String = If(nameLen = &HFFFF, "#" & r.U16(), r.Str(nameLen))
        r.U16()
        Dim vals As New List(Of KeyValuePair(Of String, Object))
        While r.Pos < m.Length AndAlso m(r.Pos) <> &H80 AndAlso m(r.Pos) <> &HFF
            Dim pname As String = r.Str(r.B())
            ' The parameter status byte is skipped, so output parameters never get a value back;
            ' SQL Server returns them in RETURNVALUE tokens.
            r.B()
            vals.Add(New KeyValuePair(Of String, Object)(pname, r.Value()))
        End While
        ' Only sp_executesql runs here. Any other procedure name gets error 2812, even one that
        ' SQL Server has built in.
        If (name <> "#10" AndAlso Not name.Equals("sp_executesql", StringComparison.OrdinalIgnoreCase)) OrElse vals.Count = 0 Then
            o.Err(New SqlError(2812, "Could not find stored procedure '" & name & "'.")) : o.Done(2, 0, 0)
            Return
        End If
        Args = vals.Skip(2).ToList()
        o.DoneToken = &HFF
        Dim ok As Boolean = Batch(CStr(vals(0).Value), o, True)
        o.DoneToken = &HFE
        Args = Nothing
        o.B(&H79) : o.I32(0)
        o.Done(If(ok, 0, 2), 0, 0)
    End Sub

    ''' <summary>A command for the program's own statement, with the sp_executesql values it names.</summary>
    Private Function UserCmd(ByVal sql As String) As SqliteCommand
        Dim cmd As New SqliteCommand(sql, Conn)
        If Args IsNot Nothing Then
            For Each a In Args
                If Not Regex.IsMatch(sql, Regex.Escape(a.Key) & "\b", RegexOptions.IgnoreCase) Then Continue For
                Dim v As Object = a.Value
                If TypeOf v Is Date Then v = TsqlFn.Iso(CDate(v))
                If TypeOf v Is Boolean Then v = If(CBool(v), 1L, 0L)
                ' Decimals are bound as Double, so values with more than about 15 significant
                ' digits come back rounded, unlike SQL Server's exact decimal.
                If TypeOf v Is Decimal Then v = CDbl(v)
                If TypeOf v Is Guid Then v = v.ToString()
                cmd.Parameters.AddWithValue(a.Key, v)
            Next
        End If
        Return cmd
    End Function

    Private Function ToSqlError(ByVal ex As Exception) As SqlError
        If TypeOf ex Is SqlError Then Return DirectCast(ex, SqlError)
        Dim m As String = ex.Message
        If TypeOf ex Is SqliteException Then m = m.Substring(m.LastIndexOf(vbLf) + 1)
        ' These messages are shortened. A UNIQUE failure is reported as a PRIMARY KEY violation
        ' that names no constraint and no duplicate value, while SQL Server names both and tells
        ' the two kinds apart.
        Dim map As String(,) = {
            {"no such table: (.+)", "208", "Invalid object name '$1'."},
            {"no such column: (.+)", "207", "Invalid column name '$1'."},
            {"(?:UNIQUE|PRIMARY KEY) constraint failed: (\w+)\.(.+)", "2627", "Violation of PRIMARY KEY constraint. Cannot insert duplicate key in object 'dbo.$1'."},
            {"NOT NULL constraint failed: (\w+)\.(.+)", "515", "Cannot insert the value NULL into column '$2', table '$1'; column does not allow nulls."},
            {"table (\S+) already exists", "2714", "There is already an object named '$1' in the database."},
            {"duplicate column name: (.+)", "2705", "Column names in each table must be unique. Column name '$1' is specified more than once."},
            {"near ""(.*)"": syntax error", "102", "Incorrect syntax near '$1'."},
            {"database is locked", "1222", "Lock request time out period exceeded."}}
        For k = 0 To map.GetLength(0) - 1
            Dim r As New Regex(map(k, 0))
            If r.IsMatch(m) Then Return New SqlError(CInt(map(k, 1)), r.Replace(m, map(k, 2)))
        Next
        Return New SqlError(50000, m)
    End Function

    Private Function NonQuery(ByVal c As SqliteConnection, ByVal sql As String, ByVal ParamArray args As Object()) As Integer
        Using cmd As New SqliteCommand(sql, c)
            For k = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@p" & k, args(k)) : Next
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    Private Function Scalar(ByVal sql As String, ByVal ParamArray args As Object()) As Object
        Using cmd As New SqliteCommand(sql, Conn)
            For k = 0 To args.Length - 1 : cmd.Parameters.AddWithValue("@p" & k, args(k)) : Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Private Sub Execute(ByVal s As Stmt, ByVal o As TdsOut, ByVal more As Integer)
        Select Case s.Kind
            Case "use"
                Dim c As SqliteConnection = GetConn(s.Arg)
                If TranConns.Count > 0 AndAlso Not TranConns.Contains(c) Then NonQuery(c, "BEGIN") : TranConns.Add(c)
                o.EnvStr(1, s.Arg, Db)
                Conn = c : Db = s.Arg
            Case "noop"
            Case "backup"
                Dim target As String = s.Arg2.Replace("\", "/")
                If IO.File.Exists(target) Then IO.File.Delete(target)
                ' BACKUP DATABASE writes a SQLite copy of the database file to the target path,
                ' not a backup that SQL Server's RESTORE could read.
                NonQuery(GetConn(s.Arg), "VACUUM INTO @p0", target)
            Case "truncate"
                NonQuery(Conn, s.Sql)
                If Scalar("SELECT count(*) FROM sqlite_master WHERE name = 'sqlite_sequence'") > 0 Then
                    NonQuery(Conn, "DELETE FROM sqlite_sequence WHERE name = @p0 COLLATE NOCASE", s.Table)
                End If
            Case "altercol"
                Dim table As String = CStr(Scalar("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @p0 COLLATE NOCASE", s.Table))
                If table Is Nothing Then Throw New SqlError(4902, "Cannot find the object """ & s.Table & """ because it does not exist or you do not have permissions.")
                Dim version As Long = CLng(Scalar("PRAGMA schema_version"))
                NonQuery(Conn, "PRAGMA writable_schema = ON")
                ' Only the stored definition changes. Existing values are neither converted nor
                ' checked against the new type, while SQL Server converts them and fails the ALTER
                ' when one does not fit.
                NonQuery(Conn, "UPDATE sqlite_master SET sql = @p0 WHERE type = 'table' AND name = @p1 COLLATE NOCASE", ReplaceColumn(table, s.Arg, s.Arg2), s.Table)
                NonQuery(Conn, "PRAGMA writable_schema = OFF")
                NonQuery(Conn, "PRAGMA schema_version = " & (version + 1))
                Triggers(s.Table)
            Case "query"
                Query(s.Sql, o, more)
                Return
            Case "dml"
                Dim n As Integer
                ' A write outside a transaction while another session's transaction is open runs in that
                ' transaction rather than wait for the file lock (the program writes through a second
                ' connection inside its own transactions, which SQL Server's row locks allow).
                Dim own As SqliteConnection = Conn
                If TranConns.Count = 0 Then SyncLock OpenTrans : OpenTrans.TryGetValue(Db, Conn) : End SyncLock
                If Conn Is Nothing Then Conn = own
                Try
                    Using cmd As SqliteCommand = UserCmd(s.Sql)
                        n = cmd.ExecuteNonQuery()
                    End Using
                    If s.IsInsert Then
                        Dim def As Object = Scalar("SELECT sql FROM sqlite_master WHERE type = 'table' AND name = @p0 COLLATE NOCASE", s.Table)
                        Identity = If(CStr(If(IsDBNull(def), "", def)).Contains("AUTOINCREMENT"), Scalar("SELECT last_insert_rowid()").ToString(), "NULL")
                    End If
                Finally
                    Conn = own
                End Try
                o.Done(more Or &H10, If(s.IsInsert, &HC3, &HC5), n)
                Return
            Case Else
                ' The table's own triggers go while its definition changes (SQLite checks them on DROP COLUMN).
                If s.Table IsNot Nothing Then DropTriggers(s.Table)
                Try
                    Using cmd As SqliteCommand = UserCmd(s.Sql)
                        cmd.ExecuteNonQuery()
                    End Using
                Finally
                    If s.Table IsNot Nothing Then Triggers(s.Table)
                End Try
        End Select
        o.Done(more, 0, 0)
    End Sub

    ''' <summary>Triggers that keep datetime columns as ISO text and bit columns as 1/0, whatever form the SQL wrote.</summary>
    Private Sub Triggers(ByVal table As String)
        Dim sets As New List(Of String), cols As New List(Of String)
        Using cmd As New SqliteCommand("PRAGMA table_info([" & table.Replace("]", "]]") & "])", Conn), r = cmd.ExecuteReader()
            While r.Read()
                Dim name As String = "[" & r.GetString(1).Replace("]", "]]") & "]"
                Dim type As String = r.GetString(2).ToLowerInvariant()
                If type.StartsWith("bit") Then
                    sets.Add(name & " = tsql_bit(NEW." & name & ")") : cols.Add(name)
                ElseIf Collation(type).Contains("TSQLDATE") Then
                    sets.Add(name & " = tsql_dt(NEW." & name & ")") : cols.Add(name)
                End If
            End While
        End Using
        Dim t As String = "[" & table.Replace("]", "]]") & "]"
        DropTriggers(table)
        If sets.Count = 0 Then Return
        Dim body As String = " BEGIN UPDATE " & t & " SET " & String.Join(", ", sets) & " WHERE rowid = NEW.rowid; END"
        NonQuery(Conn, "CREATE TRIGGER [tsql_i_" & t.Substring(1) & " AFTER INSERT ON " & t & body)
        NonQuery(Conn, "CREATE TRIGGER [tsql_u_" & t.Substring(1) & " AFTER UPDATE OF " & String.Join(", ", cols) & " ON " & t & body)
    End Sub

    Private Sub DropTriggers(ByVal table As String)
        Dim t As String = table.Replace("]", "]]") & "]"
        NonQuery(Conn, "DROP TRIGGER IF EXISTS [tsql_i_" & t & "; DROP TRIGGER IF EXISTS [tsql_u_" & t)
    End Sub

    ''' <summary>The CREATE TABLE text with one column definition replaced (keeping its DEFAULT).</summary>
    Private Function ReplaceColumn(ByVal create As String, ByVal col As String, ByVal def As String) As String
        Dim l = Tokenize(create)
        Dim p As Integer = l.FindIndex(Function(t) t.Text = "(")
        Dim d As Integer = 0, start As Integer = p + 1
        For k = p To l.Count - 1
            If l(k).Text = "(" Then d += 1
            If l(k).Text = ")" Then d -= 1
            If (d = 1 AndAlso l(k).Text = ",") OrElse d = 0 Then
                If l(start).Name.Equals(col, StringComparison.OrdinalIgnoreCase) Then
                    Dim keep As String = ""
                    Dim dk As Integer = l.FindIndex(start, k - start, Function(t) t.U = "DEFAULT")
                    If dk > 0 Then keep = " DEFAULT " & If(l(dk + 1).Text = "(", Join(l.GetRange(dk + 1, k - dk - 1)), l(dk + 1).Text)
                    l.RemoveRange(start, k - start)
                    l.Insert(start, New Tok(" ", def & keep, "w"c))
                    Exit For
                End If
                start = k + 1
            End If
            If d = 0 Then Exit For
        Next
        Return Join(l)
    End Function

    Private Sub Query(ByVal sql As String, ByVal o As TdsOut, ByVal more As Integer)
        Dim names As New List(Of String), decls As New List(Of String), rows As New List(Of Object())
        Using cmd As SqliteCommand = UserCmd(sql), r = cmd.ExecuteReader()
            For i = 0 To r.FieldCount - 1
                Dim name As String = r.GetName(i), decl As String = r.GetDataTypeName(i)
                ' SQL Server leaves an expression without an alias unnamed.
                If decl = "" AndAlso (name.Contains("(") OrElse name.Contains("||") OrElse name.StartsWith("'") OrElse IsNumeric(name)) Then name = ""
                names.Add(name) : decls.Add(decl)
            Next
            While r.Read()
                Dim v(r.FieldCount - 1) As Object
                For i = 0 To v.Length - 1
                    Try
                        v(i) = r.GetValue(i)
                    Catch ex As Exception
                        v(i) = DBNull.Value ' a value SQL Server would not have stored in this column type
                    End Try
                Next
                rows.Add(v)
            End While
        End Using
        If names.Count > 0 Then ResultSet.Write(o, names, decls, rows)
        o.Done(more Or &H10, &HC1, rows.Count)
    End Sub
End Class

''' <summary>COLMETADATA and ROW tokens, typed from the columns' declared types (or from the values of an expression).</summary>
Public Module ResultSet
    Private ReadOnly Base As New Date(1900, 1, 1)

    Private Function KindOf(ByVal v As Object) As String
        If TypeOf v Is Long OrElse TypeOf v Is Integer Then Return If(CLng(v) >= Integer.MinValue AndAlso CLng(v) <= Integer.MaxValue, "i4", "i8")
        If TypeOf v Is Double Then Return "flt"
        If TypeOf v Is Decimal Then Return "num"
        If TypeOf v Is Boolean Then Return "bit"
        If TypeOf v Is Date Then Return "dt"
        If TypeOf v Is Byte() Then Return "bin"
        If TypeOf v Is String AndAlso TsqlFn.IsoPattern.IsMatch(CStr(v)) Then Return "dt"
        Return "str"
    End Function

    Private Function ColumnKind(ByVal decl As String, ByVal rows As List(Of Object()), ByVal i As Integer) As String
        Dim t As String = decl.ToLowerInvariant().Replace("[", "").Replace("]", "")
        If t.StartsWith("bigint") Then Return "i8"
        ' Every other integer type, tinyint and smallint included, goes out as a 4-byte int, so a
        ' reader gets Int32 where SQL Server would give Byte or Int16.
        If t.Contains("int") Then Return "i4"
        If t.StartsWith("numeric") OrElse t.StartsWith("decimal") OrElse t.Contains("money") Then Return "num"
        If t.StartsWith("float") OrElse t.StartsWith("real") OrElse t.StartsWith("double") Then Return "flt"
        If t.StartsWith("bit") Then Return "bit"
        ' date, time, datetime2 and smalldatetime all go out as 8-byte datetime, rounded to 1/300
        ' second; a time comes back on 1900-01-01. SQL Server sends each in its own type.
        If t.Contains("date") OrElse t = "time" Then Return "dt"
        If t.Contains("image") OrElse t.Contains("binary") OrElse t.Contains("blob") Then Return "bin"
        If t <> "" Then Return "str"
        Dim k As String = ""
        For Each r In rows
            If IsDBNull(r(i)) Then Continue For
            Dim vk As String = KindOf(r(i))
            If k = "" OrElse k = vk Then
                k = vk
            ElseIf (k = "i4" OrElse k = "i8") AndAlso (vk = "i4" OrElse vk = "i8") Then
                k = "i8"
            ElseIf "i4 i8 flt num".Contains(k) AndAlso "i4 i8 flt num".Contains(vk) Then
                k = "flt"
            Else
                k = "str"
            End If
        Next
        Return If(k = "", "str", k)
    End Function

    ''' <summary>The value in the column's type, or DBNull where it does not convert.</summary>
    Private Function Cast(ByVal k As String, ByVal v As Object) As Object
        If IsDBNull(v) OrElse v Is Nothing Then Return DBNull.Value
        Dim inv = Globalization.CultureInfo.InvariantCulture
        Try
            Select Case k
                Case "i4" : Return Convert.ToInt32(v, inv)
                Case "i8" : Return Convert.ToInt64(v, inv)
                Case "flt" : Return Convert.ToDouble(v, inv)
                Case "num" : Return Convert.ToDecimal(v, inv)
                Case "bit" : Return Convert.ToDouble(TsqlFn.Bit(v), inv) <> 0
                Case "dt"
                    Dim d = TsqlFn.ParseDate(v)
                    Return If(d.HasValue, CObj(d.Value), DBNull.Value)
                Case "bin" : Return If(TypeOf v Is Byte(), v, Encoding.UTF8.GetBytes(Convert.ToString(v, inv)))
                Case Else
                    If TypeOf v Is Date Then Return TsqlFn.Iso(CDate(v))
                    If TypeOf v Is Boolean Then Return If(CBool(v), "1", "0")
                    Return Convert.ToString(v, inv)
            End Select
        Catch ex As Exception
            Return DBNull.Value
        End Try
    End Function

    Private Sub Plp(ByVal o As TdsOut, ByVal b As Byte())
        o.I64(b.Length)
        If b.Length > 0 Then o.I32(b.Length) : o.B(b)
        o.I32(0)
    End Sub

    Public Sub Write(ByVal o As TdsOut, ByVal names As List(Of String), ByVal decls As List(Of String), ByVal rows As List(Of Object()))
        Dim n As Integer = names.Count
        Dim kinds(n - 1) As String, scales(n - 1) As Byte, isMax(n - 1) As Boolean
        For i = 0 To n - 1
            kinds(i) = ColumnKind(decls(i), rows, i)
            Dim m = Regex.Match(decls(i), ",\s*(\d+)\s*\)")
            For Each r In rows
                r(i) = Cast(kinds(i), r(i))
                If kinds(i) = "num" AndAlso Not m.Success AndAlso Not IsDBNull(r(i)) Then scales(i) = Math.Max(scales(i), CByte((Decimal.GetBits(CDec(r(i)))(3) >> 16) And &HFF))
                If kinds(i) = "str" AndAlso Not IsDBNull(r(i)) AndAlso CStr(r(i)).Length > 4000 Then isMax(i) = True
            Next
            If m.Success Then scales(i) = CByte(m.Groups(1).Value)
        Next
        o.B(&H81) : o.U16(n)
        For i = 0 To n - 1
            ' Every column is marked nullable and has no identity or other flags, whatever its
            ' definition, unlike SQL Server.
            o.I32(0) : o.U16(1)
            Select Case kinds(i)
                Case "i4" : o.B(&H26, 4)
                Case "i8" : o.B(&H26, 8)
                Case "flt" : o.B(&H6D, 8)
                Case "bit" : o.B(&H68, 1)
                Case "dt" : o.B(&H6F, 8)
                ' Numbers go out with precision 38, and money as decimal, instead of the declared
                ' precision and the money type that SQL Server sends.
                Case "num" : o.B(&H6C, 17, 38, scales(i))
                Case "bin" : o.B(&HA5) : o.U16(&HFFFF)
                ' Text of any declared type goes out as nvarchar(4000), or as nvarchar(max) once a
                ' value passes 4000 characters, always with the one fixed collation.
                Case Else : o.B(&HE7) : o.U16(If(isMax(i), &HFFFF, 8000)) : o.B(TdsOut.Collation)
            End Select
            o.BVar(If(names(i).Length > 128, names(i).Substring(0, 128), names(i)))
        Next
        For Each r In rows
            o.B(&HD1)
            For i = 0 To n - 1
                Dim v As Object = r(i)
                Dim k As String = kinds(i)
                If IsDBNull(v) Then
                    If k = "bin" OrElse (k = "str" AndAlso isMax(i)) Then
                        o.I64(-1)
                    ElseIf k = "str" Then
                        o.U16(&HFFFF)
                    Else
                        o.B(0)
                    End If
                    Continue For
                End If
                Select Case k
                    Case "i4" : o.B(4) : o.I32(CInt(v))
                    Case "i8" : o.B(8) : o.I64(CLng(v))
                    Case "flt" : o.B(8) : o.B(BitConverter.GetBytes(CDbl(v)))
                    Case "bit" : o.B(1, CByte(If(CBool(v), 1, 0)))
                    Case "dt"
                        Dim d As Date = CDate(v)
                        Dim ticks As Long = CLng(Math.Round(d.TimeOfDay.Ticks * 300.0 / TimeSpan.TicksPerSecond))
                        o.B(8) : o.I32((d.Date - Base).Days) : o.I32(CInt(Math.Min(ticks, 25919999)))
                    Case "num"
                        Dim x As Decimal = Decimal.Truncate(Decimal.Round(CDec(v), scales(i)) * CDec(10 ^ scales(i)))
                        Dim bits As Integer() = Decimal.GetBits(x)
                        o.B(17, CByte(If(x < 0, 0, 1))) : o.I32(bits(0)) : o.I32(bits(1)) : o.I32(bits(2)) : o.I32(0)
                    Case "bin" : Plp(o, CType(v, Byte()))
                    Case Else
                        Dim b As Byte() = Encoding.Unicode.GetBytes(CStr(v))
                        If isMax(i) Then Plp(o, b) Else o.U16(b.Length) : o.B(b)
                End Select
            Next
        Next
    End Sub
End Module

''' <summary>Reads an RPC request: parameter names, types and values as SqlClient writes them.</summary>
Public Class TdsIn
    Private ReadOnly D As Byte()
    Public Pos As Integer
    Public Sub New(ByVal data As Byte(), ByVal start As Integer)
        D = data : Pos = start
    End Sub
    Public Function B() As Integer
        Pos += 1
        Return D(Pos - 1)
    End Function
    Public Function U16() As Integer
        Pos += 2
        Return BitConverter.ToUInt16(D, Pos - 2)
    End Function
    Public Function I32() As Integer
        Pos += 4
        Return BitConverter.ToInt32(D, Pos - 4)
    End Function
    Public Function Bytes(ByVal n As Integer) As Byte()
        Dim r(n - 1) As Byte
        Array.Copy(D, Pos, r, 0, n)
        Pos += n
        Return r
    End Function
    Public Function Str(ByVal chars As Integer) As String
        Return Encoding.Unicode.GetString(Bytes(2 * chars))
    End Function
    ''' <summary>A PLP value (the MAX types): Nothing for NULL.</summary>
    Private Function Plp() As Byte()
        Dim total As Long = BitConverter.ToInt64(D, Pos)
        Pos += 8
        If total = -1 Then Return Nothing
        Dim ms As New MemoryStream
        Do
            Dim n As Integer = I32()
            If n = 0 Then Exit Do
            ms.Write(Bytes(n), 0, n)
        Loop
        Return ms.ToArray()
    End Function

    ''' <summary>TYPE_INFO and value of one parameter, as a .NET value or DBNull.</summary>
    Public Function Value() As Object
        Dim t As Integer = B()
        Select Case t
            Case &H26, &H68, &H6D, &H6F, &H6E, &H24 ' INTN, BITN, FLTN, DATETIMN, MONEYN, GUID
                B()
                Dim n As Integer = B()
                If n = 0 Then Return DBNull.Value
                Dim v As Byte() = Bytes(n)
                Select Case t
                    Case &H26 : Return If(n = 1, CLng(v(0)), If(n = 2, CLng(BitConverter.ToInt16(v, 0)), If(n = 4, CLng(BitConverter.ToInt32(v, 0)), BitConverter.ToInt64(v, 0))))
                    Case &H68 : Return v(0) <> 0
                    Case &H6D : Return If(n = 4, CDbl(BitConverter.ToSingle(v, 0)), BitConverter.ToDouble(v, 0))
                    Case &H6F
                        If n = 4 Then Return New Date(1900, 1, 1).AddDays(BitConverter.ToUInt16(v, 0)).AddMinutes(BitConverter.ToUInt16(v, 2))
                        Return New Date(1900, 1, 1).AddDays(BitConverter.ToInt32(v, 0)).AddMilliseconds(Math.Round(BitConverter.ToUInt32(v, 4) / 0.3))
                    Case &H6E
                        If n = 4 Then Return BitConverter.ToInt32(v, 0) / 10000D
                        Return ((CLng(BitConverter.ToInt32(v, 0)) << 32) Or BitConverter.ToUInt32(v, 4)) / 10000D
                    Case Else : Return New Guid(v)
                End Select
            Case &H6A, &H6C ' DECIMALN, NUMERICN
                B() : B()
                Dim scale As Byte = CByte(B())
                Dim n As Integer = B()
                If n = 0 Then Return DBNull.Value
                Dim sign As Integer = B()
                Dim m(15) As Byte
                Array.Copy(Bytes(n - 1), m, n - 1)
                Return New Decimal(BitConverter.ToInt32(m, 0), BitConverter.ToInt32(m, 4), BitConverter.ToInt32(m, 8), sign = 0, scale)
            Case &HE7, &HEF, &HA7, &HAF, &HA5, &HAD ' (N)VARCHAR, (N)CHAR, VARBINARY, BINARY
                Dim max As Integer = U16()
                Dim text As Boolean = t <> &HA5 AndAlso t <> &HAD
                If text Then Pos += 5
                Dim v As Byte()
                If max = &HFFFF Then
                    v = Plp()
                Else
                    Dim n As Integer = U16()
                    v = If(n = &HFFFF, Nothing, Bytes(n))
                End If
                If v Is Nothing Then Return DBNull.Value
                If Not text Then Return v
                Return If(t = &HE7 OrElse t = &HEF, Encoding.Unicode.GetString(v), Encoding.GetEncoding(1252).GetString(v))
            Case &H63, &H23, &H22 ' NTEXT, TEXT, IMAGE
                I32()
                If t <> &H22 Then Pos += 5
                Dim n As Integer = I32()
                If n = -1 Then Return DBNull.Value
                Dim v As Byte() = Bytes(n)
                Return If(t = &H63, Encoding.Unicode.GetString(v), If(t = &H23, CObj(Encoding.GetEncoding(1252).GetString(v)), v))
        End Select
        ' Parameters of types not handled above, such as date, time, datetime2, datetimeoffset or
        ' xml, fail the call with 8016 here, though SQL Server takes them.
        Throw New SqlError(8016, "The incoming tabular data stream (TDS) remote procedure call (RPC) protocol stream is incorrect: type 0x" & t.ToString("X2") & " is not taken by this stand-in.")
    End Function
End Class
