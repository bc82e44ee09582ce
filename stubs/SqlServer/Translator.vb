' Stand-in for SQL Server (this project only): rewrites the T-SQL that SalesTracker sends into SQLite SQL,
' and only the constructs SQLite lacks. Everything else is handed to SQLite as written.
Imports System.Globalization
Imports System.Linq
Imports System.Text.RegularExpressions
Imports Mono.Data.Sqlite

''' <summary>One token of SQL text; Pre keeps the whitespace before it so the text is rebuilt as written.</summary>
Public Class Tok
    Public Pre As String = " "
    Public Text As String
    Public Kind As Char ' s string, w word, b [bracketed], n number, v @@variable, o operator
    Public Sub New(ByVal pre As String, ByVal text As String, ByVal kind As Char)
        Me.Pre = pre : Me.Text = text : Me.Kind = kind
    End Sub
    Public ReadOnly Property U() As String
        Get
            Return Text.ToUpperInvariant()
        End Get
    End Property
    ''' <summary>Identifier without its [ ] or " " quoting.</summary>
    Public ReadOnly Property Name() As String
        Get
            If Kind = "b"c Then Return Text.Substring(1, Text.Length - 2).Replace("]]", "]")
            Return Text
        End Get
    End Property
End Class

''' <summary>A statement ready to run: Kind says how the session runs it.</summary>
Public Class Stmt
    Public Kind As String ' query, dml, ddl, use, noop, backup, altercol, truncate
    Public Sql As String
    Public Table As String
    Public Arg As String
    Public Arg2 As String
    Public IsInsert As Boolean
End Class

Public Module Translator
    Private ReadOnly DateWords As String() = {"DATEDIFF", "DATEADD", "DATEPART", "DATENAME"}
    Private ReadOnly StringFns As String() = {"TSQL_LEFT", "TSQL_RIGHT", "SUBSTRING", "SUBSTR", "REPLACE", "DATENAME", "LTRIM", "RTRIM", "UPPER", "LOWER", "TRIM"}
    Private Const SysObjects As String = "(SELECT name COLLATE NOCASE AS name, CASE type WHEN 'table' THEN 'U' WHEN 'view' THEN 'V' WHEN 'index' THEN 'K' ELSE 'TR' END COLLATE NOCASE AS type, rowid AS id FROM sqlite_master)"

    Public Function Tokenize(ByVal sql As String) As List(Of Tok)
        Dim l As New List(Of Tok)
        Dim i As Integer = 0, n As Integer = sql.Length
        Dim pre As String = ""
        While i < n
            Dim c As Char = sql(i)
            Dim nx As Char = If(i + 1 < n, sql(i + 1), ChrW(0))
            Dim st As Integer = i
            If Char.IsWhiteSpace(c) Then
                pre &= c : i += 1 : Continue While
            ElseIf c = "-"c AndAlso nx = "-"c Then
                While i < n AndAlso sql(i) <> vbLf : i += 1 : End While
                pre &= " " : Continue While
            ElseIf c = "/"c AndAlso nx = "*"c Then
                Dim e As Integer = sql.IndexOf("*/", i + 2)
                i = If(e < 0, n, e + 2) : pre &= " " : Continue While
            ElseIf c = "'"c OrElse ((c = "N"c OrElse c = "n"c) AndAlso nx = "'"c) Then
                If c <> "'"c Then i += 1 : st = i
                i += 1
                While i < n
                    If sql(i) = "'"c Then
                        If i + 1 < n AndAlso sql(i + 1) = "'"c Then i += 2 : Continue While
                        Exit While
                    End If
                    i += 1
                End While
                i = Math.Min(i + 1, n)
                l.Add(New Tok(pre, sql.Substring(st, i - st), "s"c))
            ElseIf c = "["c OrElse c = """"c Then
                Dim close As Char = If(c = "["c, "]"c, """"c)
                i += 1
                While i < n
                    If sql(i) = close Then
                        If i + 1 < n AndAlso sql(i + 1) = close Then i += 2 : Continue While
                        Exit While
                    End If
                    i += 1
                End While
                i = Math.Min(i + 1, n)
                Dim t As String = sql.Substring(st, i - st)
                If c = """"c Then t = "[" & t.Substring(1, t.Length - 2).Replace("""""", """").Replace("]", "]]") & "]"
                l.Add(New Tok(pre, t, "b"c))
            ElseIf Char.IsDigit(c) OrElse (c = "."c AndAlso Char.IsDigit(nx)) Then
                ' A number ends where its digits end, as in SQL Server: "17AND" is 17 AND (0x… and 1e5 stay whole).
                If c = "0"c AndAlso (nx = "x"c OrElse nx = "X"c) Then
                    i += 2
                    While i < n AndAlso Uri.IsHexDigit(sql(i)) : i += 1 : End While
                Else
                    While i < n AndAlso (Char.IsDigit(sql(i)) OrElse sql(i) = "."c) : i += 1 : End While
                    If i + 1 < n AndAlso (sql(i) = "e"c OrElse sql(i) = "E"c) AndAlso (Char.IsDigit(sql(i + 1)) OrElse (i + 2 < n AndAlso "+-".IndexOf(sql(i + 1)) >= 0 AndAlso Char.IsDigit(sql(i + 2)))) Then
                        i += 2
                        While i < n AndAlso Char.IsDigit(sql(i)) : i += 1 : End While
                    End If
                End If
                l.Add(New Tok(pre, sql.Substring(st, i - st), "n"c))
            ElseIf Char.IsLetter(c) OrElse c = "_"c OrElse c = "@"c OrElse c = "#"c Then
                While i < n AndAlso (Char.IsLetterOrDigit(sql(i)) OrElse "_@#$".IndexOf(sql(i)) >= 0) : i += 1 : End While
                Dim t As String = sql.Substring(st, i - st)
                If pre = "" AndAlso l.Count > 0 AndAlso l(l.Count - 1).Kind = "n"c Then pre = " "
                l.Add(New Tok(pre, t, If(t.StartsWith("@@"), "v"c, "w"c)))
            Else
                Dim two As String = If(i + 1 < n, sql.Substring(i, 2), "")
                If two = "<>" OrElse two = "<=" OrElse two = ">=" OrElse two = "!=" OrElse two = "||" Then i += 2 Else i += 1
                l.Add(New Tok(pre, sql.Substring(st, i - st), "o"c))
            End If
            pre = ""
        End While
        Return l
    End Function

    Public Function Join(ByVal l As IEnumerable(Of Tok)) As String
        Dim sb As New System.Text.StringBuilder
        For Each t In l : sb.Append(t.Pre).Append(t.Text) : Next
        Return sb.ToString().Trim()
    End Function

    ''' <summary>Splits a batch into statements at top-level semicolons.</summary>
    Public Function Split(ByVal sql As String) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok))
        Dim cur As New List(Of Tok)
        For Each t In Tokenize(sql)
            If t.Text = ";" Then
                If cur.Count > 0 Then r.Add(cur)
                cur = New List(Of Tok)
            Else
                cur.Add(t)
            End If
        Next
        If cur.Count > 0 Then r.Add(cur)
        Return r
    End Function

    Private Function Match(ByVal l As List(Of Tok), ByVal open As Integer) As Integer
        Dim d As Integer = 0
        For k = open To l.Count - 1
            If l(k).Text = "(" Then d += 1
            If l(k).Text = ")" Then d -= 1 : If d = 0 Then Return k
        Next
        Return l.Count - 1
    End Function

    Private Function MatchBack(ByVal l As List(Of Tok), ByVal close As Integer) As Integer
        Dim d As Integer = 0
        For k = close To 0 Step -1
            If l(k).Text = ")" Then d += 1
            If l(k).Text = "(" Then d -= 1 : If d = 0 Then Return k
        Next
        Return 0
    End Function

    ''' <summary>Splits l(from..to) at top-level commas.</summary>
    Private Function Parts(ByVal l As List(Of Tok), ByVal from As Integer, ByVal upto As Integer) As List(Of List(Of Tok))
        Dim r As New List(Of List(Of Tok)) From {New List(Of Tok)}
        Dim d As Integer = 0
        For k = from To upto
            Dim t = l(k)
            If t.Text = "(" Then d += 1
            If t.Text = ")" Then d -= 1
            If t.Text = "," AndAlso d = 0 Then r.Add(New List(Of Tok)) Else r(r.Count - 1).Add(t)
        Next
        Return r
    End Function

    Private Function W(ByVal l As List(Of Tok), ByVal k As Integer) As String
        Return If(k >= 0 AndAlso k < l.Count, l(k).U, "")
    End Function

    ''' <summary>Turns one T-SQL statement into a Stmt; identity is the session's @@IDENTITY as SQL text.</summary>
    Public Function Translate(ByVal l As List(Of Tok), ByVal identity As String) As Stmt
        Dim s As New Stmt With {.Kind = "ddl"}
        ' Objects are named without the dbo. schema; SQLite would read it as an attached database.
        For k = l.Count - 2 To 0 Step -1
            If l(k).Name.ToUpperInvariant() = "DBO" AndAlso l(k + 1).Text = "." Then l.RemoveRange(k, 2)
        Next
        Dim w0 As String = W(l, 0), w1 As String = W(l, 1)
        Select Case w0
            Case "USE"
                s.Kind = "use" : s.Arg = l(1).Name : Return s
            Case "SET"
                ' Every SET statement is dropped here, including SET NOCOUNT, SET IDENTITY_INSERT
                ' and SET @variable = value. SQL Server carries each of them out.
                s.Kind = "noop" : Return s
            Case "BACKUP"
                s.Kind = "backup" : s.Arg = l(2).Name
                For k = 3 To l.Count - 1
                    If l(k).Kind = "s"c Then s.Arg2 = Unquote(l(k).Text) : Exit For
                Next
                Return s
            Case "TRUNCATE"
                s.Kind = "truncate" : s.Table = l(2).Name : s.Sql = "DELETE FROM " & l(2).Text
                Return s
            Case "CREATE"
                If w1 = "TABLE" Then Return CreateTable(l)
            Case "ALTER"
                If w1 = "TABLE" Then Return AlterTable(l)
            Case "SELECT", "WITH"
                s.Kind = "query"
            Case "INSERT", "UPDATE", "DELETE"
                s.Kind = "dml" : s.IsInsert = (w0 = "INSERT")
                s.Table = If(w1 = "INTO", l(2).Name, l(1).Name)
        End Select
        s.Sql = Join(Rewrite(l, identity))
        Return s
    End Function

    Private Function Unquote(ByVal s As String) As String
        Return s.Substring(1, s.Length - 2).Replace("''", "'")
    End Function

    ''' <summary>Expression rewrites: functions, TOP, @@IDENTITY, sysobjects and string +.</summary>
    Private Function Rewrite(ByVal l As List(Of Tok), ByVal identity As String) As List(Of Tok)
        Dim i As Integer = 0
        While i < l.Count
            Dim t = l(i)
            Dim call_ As Boolean = t.Kind = "w"c AndAlso W(l, i + 1) = "("
            If t.Kind = "v"c AndAlso t.U = "@@IDENTITY" Then
                t.Text = identity : t.Kind = "n"c
            ElseIf call_ Then
                Select Case t.U
                    Case "ISNULL" : t.Text = "ifnull"
                    Case "LEFT" : t.Text = "tsql_left"
                    Case "RIGHT" : t.Text = "tsql_right"
                    Case "CONVERT"
                        t.Text = "tsql_convert"
                        Dim e As Integer = i + 2
                        Dim d As Integer = 0
                        While e < l.Count AndAlso Not (d = 0 AndAlso (l(e).Text = "," OrElse l(e).Text = ")"))
                            If l(e).Text = "(" Then d += 1
                            If l(e).Text = ")" Then d -= 1
                            e += 1
                        End While
                        Dim ty As String = ""
                        For k = i + 2 To e - 1 : ty &= l(k).Name : Next
                        l.RemoveRange(i + 2, e - i - 2)
                        l.Insert(i + 2, New Tok("", "'" & ty & "'", "s"c))
                    Case Else
                        If Array.IndexOf(DateWords, t.U) >= 0 AndAlso i + 2 < l.Count AndAlso l(i + 2).Kind = "w"c Then
                            l(i + 2).Text = "'" & l(i + 2).Text & "'" : l(i + 2).Kind = "s"c
                        End If
                End Select
            ElseIf t.Kind = "w"c AndAlso t.U = "SYSOBJECTS" AndAlso W(l, i - 1) <> "." Then
                t.Text = SysObjects
            ElseIf t.U = "SELECT" Then
                Dim j As Integer = If(W(l, i + 1) = "DISTINCT" OrElse W(l, i + 1) = "ALL", i + 2, i + 1)
                If W(l, j) = "TOP" Then
                    Dim cnt As Integer = If(W(l, j + 1) = "(", 3, 1)
                    Dim lim As String = l(If(cnt = 3, j + 2, j + 1)).Text
                    l.RemoveRange(j, cnt + 1)
                    Dim k As Integer = j, d As Integer = 0
                    While k < l.Count
                        If l(k).Text = "(" Then d += 1
                        If l(k).Text = ")" Then
                            If d = 0 Then Exit While
                            d -= 1
                        End If
                        If d = 0 AndAlso l(k).U = "UNION" Then Exit While
                        k += 1
                    End While
                    If W(l, k) = "UNION" OrElse W(l, i - 1) = "UNION" OrElse W(l, i - 1) = "ALL" Then
                        ' TOP in one branch of a UNION: SQLite takes LIMIT there only inside a subquery.
                        l.Insert(k, New Tok(" ", "LIMIT " & lim & ")", "w"c))
                        l.Insert(i, New Tok(" ", "SELECT * FROM (", "w"c))
                        i += 1
                    Else
                        l.Insert(k, New Tok(" ", "LIMIT " & lim, "w"c))
                    End If
                End If
            End If
            i += 1
        End While
        ' String + becomes || when either operand is text; repeated so that a whole chain follows.
        Dim changed As Boolean = True
        While changed
            changed = False
            For k = 0 To l.Count - 1
                If l(k).Text = "+" AndAlso (StringyLeft(l, k) OrElse StringyRight(l, k)) Then l(k).Text = "||" : changed = True
            Next
        End While
        Return l
    End Function

    Private Function StringyCall(ByVal l As List(Of Tok), ByVal name As Integer, ByVal close As Integer) As Boolean
        Dim u As String = W(l, name)
        If Array.IndexOf(StringFns, u) >= 0 Then Return True
        If u = "TSQL_CONVERT" Then Return l(name + 2).U.Contains("CHAR")
        If u = "CAST" Then
            For k = name + 2 To close - 1
                If l(k).U = "AS" Then Return W(l, k + 1).Contains("CHAR") OrElse W(l, k + 1).Contains("TEXT")
            Next
        End If
        If u = "" OrElse u = "(" OrElse l(name).Kind <> "w"c Then
            ' A bare parenthesised group is text when it holds a top-level ||.
            Dim d As Integer = 0
            For k = name + 1 To close
                If l(k).Text = "(" Then d += 1
                If l(k).Text = ")" Then d -= 1
                If d = 1 AndAlso l(k).Text = "||" Then Return True
            Next
        End If
        Return False
    End Function

    Private Function StringyLeft(ByVal l As List(Of Tok), ByVal i As Integer) As Boolean
        Dim k As Integer = i - 1
        If k < 0 Then Return False
        If l(k).Kind = "s"c Then Return True
        Dim start As Integer = k
        If l(k).Text = ")" Then
            Dim open As Integer = MatchBack(l, k)
            If open > 0 AndAlso l(open - 1).Kind = "w"c Then
                start = open - 1
                If StringyCall(l, start, k) Then Return True
            Else
                start = open
                If StringyCall(l, open - 1, k) Then Return True
            End If
        ElseIf l(k).Kind = "w"c OrElse l(k).Kind = "b"c OrElse l(k).Kind = "n"c Then
            While start >= 2 AndAlso l(start - 1).Text = "." : start -= 2 : End While
        Else
            Return False
        End If
        Return start > 0 AndAlso l(start - 1).Text = "||"
    End Function

    Private Function StringyRight(ByVal l As List(Of Tok), ByVal i As Integer) As Boolean
        Dim k As Integer = i + 1
        If k >= l.Count Then Return False
        If l(k).Kind = "s"c Then Return True
        Dim e As Integer = k
        If l(k).Kind = "w"c AndAlso W(l, k + 1) = "(" Then
            e = Match(l, k + 1)
            If StringyCall(l, k, e) Then Return True
        ElseIf l(k).Text = "(" Then
            e = Match(l, k)
            If StringyCall(l, k - 1, e) Then Return True
        ElseIf l(k).Kind = "w"c OrElse l(k).Kind = "b"c OrElse l(k).Kind = "n"c Then
            While e + 2 < l.Count AndAlso l(e + 1).Text = "." : e += 2 : End While
        Else
            Return False
        End If
        Return e + 1 < l.Count AndAlso l(e + 1).Text = "||"
    End Function

    ''' <summary>The collation a column of this declared type gets: SQL Server compares text without case or trailing spaces, and dates as dates.</summary>
    Public Function Collation(ByVal type As String) As String
        Dim u As String = type.ToUpperInvariant()
        If u.Contains("CHAR") OrElse u.Contains("TEXT") Then Return " COLLATE TSQLTEXT"
        If u.Contains("DATE") Then Return " COLLATE TSQLDATE"
        Return ""
    End Function

    ''' <summary>One column definition in SQLite form; identity columns become the rowid.</summary>
    Private Function ColumnDef(ByVal d As List(Of Tok)) As String
        Dim k As Integer = 2
        Dim type As String = If(d.Count > 1, d(1).Name, "")
        If W(d, 2) = "(" Then
            k = Match(d, 2) + 1
            Dim args As String = Join(d.GetRange(2, k - 2)).Replace(" ", "")
            If Not args.ToUpperInvariant().Contains("MAX") Then type &= args ' SQLite takes only numbers there
        End If
        ' The column becomes the SQLite rowid, and any IDENTITY(seed, increment) arguments are
        ' ignored. SQL Server starts numbering at the seed and steps by the increment.
        If d.Exists(Function(t) t.U = "IDENTITY") Then Return d(0).Text & " INTEGER PRIMARY KEY AUTOINCREMENT"
        Dim rest As New List(Of Tok)
        While k < d.Count
            Dim u As String = d(k).U
            If u = "COLLATE" Then
                k += 1
            ElseIf u <> "CLUSTERED" AndAlso u <> "NONCLUSTERED" Then
                rest.Add(d(k))
                ' SQLite takes a function default only in parentheses: DEFAULT (getdate()).
                If u = "DEFAULT" AndAlso W(d, k + 2) = "(" AndAlso d(k + 1).Kind = "w"c Then
                    Dim e As Integer = Match(d, k + 2)
                    rest.Add(New Tok(" ", "(" & Join(d.GetRange(k + 1, e - k)) & ")", "o"c))
                    k = e
                End If
            End If
            k += 1
        End While
        Return d(0).Text & " " & type & Collation(type) & " " & Join(rest)
    End Function

    Private Function CreateTable(ByVal l As List(Of Tok)) As Stmt
        Dim s As New Stmt With {.Kind = "ddl", .Table = l(2).Name}
        Dim p As Integer = l.FindIndex(Function(t) t.Text = "(")
        Dim q As Integer = Match(l, p)
        Dim defs = Parts(l, p + 1, q - 1)
        Dim hasIdentity As Boolean = l.Exists(Function(t) t.U = "IDENTITY")
        Dim outDefs As New List(Of String)
        For Each d In defs
            Select Case W(d, 0)
                Case "CONSTRAINT", "PRIMARY", "UNIQUE", "FOREIGN", "CHECK"
                    ' When the table has an identity column, every PRIMARY KEY constraint is
                    ' dropped, even one declared on a different column. SQL Server keeps the
                    ' constraint as declared.
                    If hasIdentity AndAlso d.Exists(Function(t) t.U = "PRIMARY") Then Continue For
                    outDefs.Add(Join(d.Where(Function(t) t.U <> "CLUSTERED" AndAlso t.U <> "NONCLUSTERED")))
                Case Else
                    outDefs.Add(ColumnDef(d))
            End Select
        Next
        s.Sql = "CREATE TABLE " & l(2).Text & " (" & String.Join(", ", outDefs) & ")"
        Return s
    End Function

    Private Function AlterTable(ByVal l As List(Of Tok)) As Stmt
        Dim s As New Stmt With {.Kind = "ddl", .Table = l(2).Name}
        Select Case W(l, 3)
            Case "ALTER"
                ' ALTER TABLE t ALTER COLUMN c type: the session rewrites the column's declared type.
                s.Kind = "altercol"
                s.Arg = l(5).Name
                s.Arg2 = ColumnDef(l.GetRange(5, l.Count - 5).TakeWhile(Function(t) t.U <> "NULL" AndAlso t.U <> "NOT").ToList())
            Case "ADD"
                If W(l, 4) = "PRIMARY" Then s.Kind = "noop" : Return s ' identity columns already are the primary key
                If W(l, 4) = "CONSTRAINT" Then Exit Select
                Dim cols As New List(Of String)
                For Each d In Parts(l, 4, l.Count - 1)
                    cols.Add("ALTER TABLE " & l(2).Text & " ADD COLUMN " & ColumnDef(d))
                Next
                s.Sql = String.Join("; ", cols)
                Return s
        End Select
        If s.Sql Is Nothing Then s.Sql = Join(l)
        Return s
    End Function
End Module

''' <summary>T-SQL functions and conversions, registered with SQLite.</summary>
Public Module TsqlFn
    Private ReadOnly Inv As CultureInfo = CultureInfo.InvariantCulture
    Private ReadOnly GB As CultureInfo = New CultureInfo("en-GB")
    Private ReadOnly Base As New Date(1900, 1, 1)
    Private ReadOnly Formats As String() = {"yyyy-MM-dd HH:mm:ss.fff", "yyyy-MM-dd HH:mm:ss", "yyyy-MM-dd", "yyyy/MM/dd", "yyyy/MM/dd HH:mm:ss",
        "yyyy-MM-ddTHH:mm:ss", "yyyy-MM-dd HH:mm", "dd/MM/yyyy", "dd/MM/yyyy HH:mm:ss", "dd-MMM-yyyy"}
    Private ReadOnly TimeFormats As String() = {"hh:mm tt", "h:mm tt", "hh:mm:ss tt", "HH:mm:ss", "HH:mm", "H:mm"}
    Public ReadOnly IsoPattern As New Regex("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d(\.\d+)?$")

    Public Sub Register()
        For Each t In {GetType(FnGetDate), GetType(FnYear), GetType(FnMonth), GetType(FnDay), GetType(FnDateName), GetType(FnDatePart),
                       GetType(FnDateDiff), GetType(FnDateAdd), GetType(FnConvert), GetType(FnLeft), GetType(FnRight), GetType(FnLen),
                       GetType(FnDt), GetType(FnBit), GetType(CollDate), GetType(CollText)}
            SqliteFunction.RegisterFunction(t)
        Next
    End Sub

    Public Function Iso(ByVal d As Date) As String
        Return d.ToString("yyyy-MM-dd HH:mm:ss.fff", Inv)
    End Function

    ''' <summary>Reads a date in the forms the program writes; a time alone, or '', falls on 1900-01-01 as in SQL Server.</summary>
    Public Function ParseDate(ByVal o As Object) As Date?
        If TypeOf o Is Date Then Return CDate(o)
        If Not TypeOf o Is String Then Return Nothing
        Dim s As String = CStr(o).Trim()
        Dim d As Date
        If s = "" Then Return Base
        If Date.TryParseExact(s, Formats, Inv, DateTimeStyles.None, d) Then Return d
        If Date.TryParseExact(s, TimeFormats, Inv, DateTimeStyles.NoCurrentDateDefault, d) Then Return Base.Add(d.TimeOfDay)
        ' Dates concatenated raw come in the culture of the machine (day-first for this program).
        For Each ci In {CultureInfo.CurrentCulture, GB}
            If Date.TryParse(s, ci, DateTimeStyles.NoCurrentDateDefault, d) Then Return If(d.Date = Date.MinValue, Base.Add(d.TimeOfDay), d)
        Next
        ' A string that matches no known form gives Nothing, and the date functions then return
        ' NULL. SQL Server raises a conversion error for such a string instead.
        Return Nothing
    End Function

    Private Function Part(ByVal p As Object) As String
        Select Case CStr(p).ToLowerInvariant()
            Case "yy", "yyyy", "year" : Return "y"
            Case "qq", "q", "quarter" : Return "q"
            Case "mm", "m", "month" : Return "m"
            Case "dy", "y", "dayofyear" : Return "dy"
            Case "dd", "d", "day" : Return "d"
            Case "wk", "ww", "week" : Return "wk"
            Case "dw", "w", "weekday" : Return "dw"
            Case "hh", "hour" : Return "h"
            Case "mi", "n", "minute" : Return "n"
            Case "ss", "s", "second" : Return "s"
            ' Any part name not listed falls to milliseconds here, including misspellings and
            ' microsecond or nanosecond parts. SQL Server rejects a datepart it does not
            ' recognise.
            Case Else : Return "ms"
        End Select
    End Function

    Public Function TDatePart(ByVal p As Object, ByVal x As Object) As Object
        Dim v = ParseDate(x)
        If Not v.HasValue Then Return DBNull.Value
        Dim d As Date = v.Value
        Select Case Part(p)
            Case "y" : Return CLng(d.Year)
            Case "q" : Return CLng((d.Month + 2) \ 3)
            Case "m" : Return CLng(d.Month)
            Case "dy" : Return CLng(d.DayOfYear)
            Case "d" : Return CLng(d.Day)
            Case "wk" : Return CLng(Inv.Calendar.GetWeekOfYear(d, CalendarWeekRule.FirstDay, DayOfWeek.Sunday))
            Case "dw" : Return CLng(d.DayOfWeek) + 1
            Case "h" : Return CLng(d.Hour)
            Case "n" : Return CLng(d.Minute)
            Case "s" : Return CLng(d.Second)
            Case Else : Return CLng(d.Millisecond)
        End Select
    End Function

    Public Function TDateName(ByVal p As Object, ByVal x As Object) As Object
        Dim v = ParseDate(x)
        If Not v.HasValue Then Return DBNull.Value
        Select Case Part(p)
            Case "m" : Return v.Value.ToString("MMMM", Inv)
            Case "dw" : Return v.Value.ToString("dddd", Inv)
            Case Else : Return TDatePart(p, x).ToString()
        End Select
    End Function

    ''' <summary>
    ''' The result is a Long, so a millisecond difference of many days still comes back. SQL
    ''' Server's DATEDIFF returns int and raises an overflow error once the count passes the int
    ''' range.
    ''' </summary>
    Public Function TDateDiff(ByVal p As Object, ByVal a As Object, ByVal b As Object) As Object
        Dim va = ParseDate(a), vb = ParseDate(b)
        If Not va.HasValue OrElse Not vb.HasValue Then Return DBNull.Value
        Dim x As Date = va.Value, y As Date = vb.Value
        Select Case Part(p)
            Case "y" : Return CLng(y.Year - x.Year)
            Case "q" : Return CLng((y.Year - x.Year) * 4 + (y.Month + 2) \ 3 - (x.Month + 2) \ 3)
            Case "m" : Return CLng((y.Year - x.Year) * 12 + y.Month - x.Month)
            Case "wk" : Return CLng((y.Date.AddDays(-CInt(y.DayOfWeek)) - x.Date.AddDays(-CInt(x.DayOfWeek))).Days \ 7)
            Case "h" : Return y.Ticks \ TimeSpan.TicksPerHour - x.Ticks \ TimeSpan.TicksPerHour
            Case "n" : Return y.Ticks \ TimeSpan.TicksPerMinute - x.Ticks \ TimeSpan.TicksPerMinute
            Case "s" : Return y.Ticks \ TimeSpan.TicksPerSecond - x.Ticks \ TimeSpan.TicksPerSecond
            Case "ms" : Return y.Ticks \ TimeSpan.TicksPerMillisecond - x.Ticks \ TimeSpan.TicksPerMillisecond
            Case Else : Return CLng((y.Date - x.Date).Days)
        End Select
    End Function

    Public Function TDateAdd(ByVal p As Object, ByVal n As Object, ByVal x As Object) As Object
        Dim v = ParseDate(x)
        If Not v.HasValue OrElse IsDBNull(n) Then Return DBNull.Value
        Dim k As Integer = CInt(Math.Truncate(Convert.ToDouble(n, Inv)))
        Dim d As Date = v.Value
        Select Case Part(p)
            Case "y" : d = d.AddYears(k)
            Case "q" : d = d.AddMonths(3 * k)
            Case "m" : d = d.AddMonths(k)
            Case "wk" : d = d.AddDays(7 * k)
            Case "h" : d = d.AddHours(k)
            Case "n" : d = d.AddMinutes(k)
            Case "s" : d = d.AddSeconds(k)
            Case "ms" : d = d.AddMilliseconds(k)
            Case Else : d = d.AddDays(k)
        End Select
        ' The result is ISO text such as '2020-03-01 00:00:00.000', not a datetime value as SQL
        ' Server returns. Callers and collations must parse it back.
        Return Iso(d)
    End Function

    ''' <summary>CONVERT(type, x[, style]) with the date styles the program uses.</summary>
    Public Function ConvertTo(ByVal a As Object()) As Object
        Dim ty As String = CStr(a(0)).ToLowerInvariant()
        Dim x As Object = a(1)
        If IsDBNull(x) OrElse x Is Nothing Then Return DBNull.Value
        Dim m = Regex.Match(ty, "^(\w+)(?:\((\d+|max)\))?")
        Dim baseType As String = m.Groups(1).Value
        If baseType.Contains("char") OrElse baseType.Contains("text") Then
            Dim len As Integer = If(m.Groups(2).Success, If(m.Groups(2).Value = "max", Integer.MaxValue, CInt(m.Groups(2).Value)), 30)
            Dim s As String
            Dim d = If(a.Length > 2 OrElse (TypeOf x Is String AndAlso IsoPattern.IsMatch(CStr(x))), ParseDate(x), Nothing)
            If d.HasValue Then
                s = FormatDate(d.Value, If(a.Length > 2, Convert.ToInt32(a(2), Inv), 0))
            Else
                s = Convert.ToString(x, Inv)
            End If
            Return If(s.Length > len, s.Substring(0, len), s)
        End If
        If baseType.Contains("date") Then
            Dim d = ParseDate(x)
            Return If(d.HasValue, CObj(Iso(d.Value)), DBNull.Value)
        End If
        ' A string such as '1.5' goes through Double and comes back as 1. SQL Server raises a
        ' conversion error when converting that string to int.
        If baseType.Contains("int") Then Return CLng(Math.Truncate(Convert.ToDouble(x, Inv)))
        If baseType = "bit" Then Return Bit(x)
        ' decimal, numeric, money and float targets all come back as Double here. SQL Server keeps
        ' the exact precision and scale of decimal and money.
        Return Convert.ToDouble(x, Inv)
    End Function

    Private Function FormatDate(ByVal d As Date, ByVal style As Integer) As String
        Select Case style
            Case 3 : Return d.ToString("dd/MM/yy", Inv)
            Case 6 : Return d.ToString("dd MMM yy", Inv)
            Case 11 : Return d.ToString("yy/MM/dd", Inv)
            Case 101 : Return d.ToString("MM/dd/yyyy", Inv)
            Case 103 : Return d.ToString("dd/MM/yyyy", Inv)
            Case 106 : Return d.ToString("dd MMM yyyy", Inv)
            Case 108 : Return d.ToString("HH:mm:ss", Inv)
            Case 111 : Return d.ToString("yyyy/MM/dd", Inv)
            Case 112 : Return d.ToString("yyyyMMdd", Inv)
            Case 120 : Return d.ToString("yyyy-MM-dd HH:mm:ss", Inv)
            ' Styles with no case of their own, such as 1, 104 or an invalid number, also get this
            ' default form. SQL Server formats each valid style its own way and rejects unknown
            ' ones.
            Case Else ' 0 and 100: mon dd yyyy hh:miAM
                Return d.ToString("MMM", Inv) & d.Day.ToString().PadLeft(3) & d.ToString(" yyyy", Inv) &
                       d.ToString("%h", Inv).PadLeft(3) & d.ToString(":mmtt", Inv)
        End Select
    End Function

    Public Function Bit(ByVal x As Object) As Object
        If IsDBNull(x) OrElse x Is Nothing Then Return DBNull.Value
        If TypeOf x Is String Then
            Dim s As String = CStr(x).Trim()
            If s.Equals("true", StringComparison.OrdinalIgnoreCase) Then Return 1L
            If s.Equals("false", StringComparison.OrdinalIgnoreCase) Then Return 0L
            Dim v As Double
            ' A string that is neither true, false nor a number is returned unchanged. SQL Server
            ' raises a conversion error when such a string is converted to bit.
            If Not Double.TryParse(s, NumberStyles.Float, Inv, v) Then Return x
            Return If(v <> 0, 1L, 0L)
        End If
        Return If(Convert.ToDouble(x, Inv) <> 0, 1L, 0L)
    End Function

    Public Function AsText(ByVal x As Object) As String
        Return If(IsDBNull(x), Nothing, Convert.ToString(x, Inv))
    End Function
End Module

<SqliteFunction(Name:="GETDATE", Arguments:=0, FuncType:=FunctionType.Scalar)>
Public Class FnGetDate : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        ' GETDATE returns ISO text with millisecond digits here. SQL Server returns a datetime
        ' value, rounded to its own tick of about 3 ms.
        Return Iso(Now)
    End Function
End Class

<SqliteFunction(Name:="YEAR", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnYear : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDatePart("yyyy", a(0))
    End Function
End Class

<SqliteFunction(Name:="MONTH", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnMonth : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDatePart("mm", a(0))
    End Function
End Class

<SqliteFunction(Name:="DAY", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDay : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDatePart("dd", a(0))
    End Function
End Class

<SqliteFunction(Name:="DATENAME", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnDateName : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDateName(a(0), a(1))
    End Function
End Class

<SqliteFunction(Name:="DATEPART", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnDatePart : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDatePart(a(0), a(1))
    End Function
End Class

<SqliteFunction(Name:="DATEDIFF", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateDiff : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDateDiff(a(0), a(1), a(2))
    End Function
End Class

<SqliteFunction(Name:="DATEADD", Arguments:=3, FuncType:=FunctionType.Scalar)>
Public Class FnDateAdd : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return TDateAdd(a(0), a(1), a(2))
    End Function
End Class

<SqliteFunction(Name:="tsql_convert", Arguments:=-1, FuncType:=FunctionType.Scalar)>
Public Class FnConvert : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return ConvertTo(a)
    End Function
End Class

<SqliteFunction(Name:="tsql_left", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnLeft : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Dim s As String = AsText(a(0))
        If s Is Nothing OrElse IsDBNull(a(1)) Then Return DBNull.Value
        ' A negative length gives an empty string here, and so does FnRight's. SQL Server raises
        ' an invalid-length error for LEFT or RIGHT with a negative length.
        Return s.Substring(0, Math.Max(0, Math.Min(s.Length, CInt(a(1)))))
    End Function
End Class

<SqliteFunction(Name:="tsql_right", Arguments:=2, FuncType:=FunctionType.Scalar)>
Public Class FnRight : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Dim s As String = AsText(a(0))
        If s Is Nothing OrElse IsDBNull(a(1)) Then Return DBNull.Value
        Dim n As Integer = Math.Max(0, Math.Min(s.Length, CInt(a(1))))
        Return s.Substring(s.Length - n)
    End Function
End Class

<SqliteFunction(Name:="LEN", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnLen : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Dim s As String = AsText(a(0))
        Return If(s Is Nothing, CObj(DBNull.Value), CLng(s.TrimEnd(" "c).Length))
    End Function
End Class

''' <summary>Used by the triggers the session puts on each table: datetime values are kept as ISO text.</summary>
<SqliteFunction(Name:="tsql_dt", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnDt : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        If IsDBNull(a(0)) Then Return DBNull.Value
        Dim d = ParseDate(a(0))
        Return If(d.HasValue, CObj(Iso(d.Value)), a(0))
    End Function
End Class

''' <summary>Used by the triggers: bit values are kept as 1/0.</summary>
<SqliteFunction(Name:="tsql_bit", Arguments:=1, FuncType:=FunctionType.Scalar)>
Public Class FnBit : Inherits SqliteFunction
    Public Overrides Function Invoke(ByVal a() As Object) As Object
        Return Bit(a(0))
    End Function
End Class

''' <summary>Text columns compare as SQL Server's default collation does: without case, and 'ab ' equals 'ab'.</summary>
<SqliteFunction(Name:="TSQLTEXT", FuncType:=FunctionType.Collation)>
Public Class CollText : Inherits SqliteFunction
    Public Overrides Function Compare(ByVal x As String, ByVal y As String) As Integer
        ' Ordering is by character code after ignoring case, not by the dictionary order of SQL
        ' Server's collations. Equality matches, but ORDER BY on punctuation or accented letters
        ' can differ.
        Return String.Compare(x.TrimEnd(" "c), y.TrimEnd(" "c), StringComparison.OrdinalIgnoreCase)
    End Function
End Class

''' <summary>datetime columns compare as dates, whatever form the other side is written in.</summary>
<SqliteFunction(Name:="TSQLDATE", FuncType:=FunctionType.Collation)>
Public Class CollDate : Inherits SqliteFunction
    Public Overrides Function Compare(ByVal x As String, ByVal y As String) As Integer
        Dim a = ParseDate(x), b = ParseDate(y)
        If a.HasValue AndAlso b.HasValue Then Return a.Value.CompareTo(b.Value)
        ' A value that parses as a date sorts before one that does not, and two unparseable values
        ' compare as raw text. SQL Server fails the conversion instead.
        If a.HasValue OrElse b.HasValue Then Return If(a.HasValue, -1, 1)
        Return String.CompareOrdinal(x, y)
    End Function
End Class
