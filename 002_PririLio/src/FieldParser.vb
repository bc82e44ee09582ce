''' <summary>
''' Builds SQL expression text in either the Access or the SQL Server dialect, chosen by the
''' database type given to the constructor or set later through Dbtype. The public methods take
''' field names, expressions or literal values as strings, splice them unchanged into the matching
''' dialect's function call (IIf or ISNULL, Format or Convert, DateAdd, DatePart, DateDiff, casts)
''' and return the fragment for the caller to embed in a larger query; nothing here runs a query.
''' The stored database type is the only shared state, and it is read on every call, so changing
''' Dbtype switches the dialect of later results. DbDateAdd and DbDatePart turn a
''' Microsoft.VisualBasic.DateInterval into an interval code by passing it through ToFieldInterval
''' and then ParseDateInterval.
''' </summary>
Public Class FieldParser

    ''' <summary>
    ''' Each name gives the order of day, month and year in the output; a run of two y's gives a
    ''' two-digit year, and MMM gives the month as a short name rather than a number.
    ''' </summary>
    Public Enum edateformat
        ddMMyyyy = 1
        ddMMyy = 2
        yyyyMMdd = 3
        yyMMdd = 4
        ddMMMyy = 5
        ddMMMyyyy = 6
    End Enum

    Public Enum eTimeFormat
        hhmmss = 1
        hhmm = 2
    End Enum

    Public Enum eComparisionOperator
        Equals = 1
        NotEquals = 2
    End Enum

    ''' <summary>
    ''' Methods that test with ElseIf for Sql return no text for any value other than these two,
    ''' while methods that use a plain Else treat every non-Access value as SQL Server.
    ''' </summary>
    Public Enum edbtype
        Access = 1
        Sql = 2
    End Enum

    ''' <summary>
    ''' ParseDateInterval maps only year, month and day to codes; datediffformat handles all seven
    ''' members.
    ''' </summary>
    Public Enum eDateInterval
        year = 1
        month = 2
        day = 3
        week = 4
        hour = 5
        minute = 6
        seconds = 7
    End Enum

    ''' <summary>
    ''' Holds the edbtype value as an Integer; every method compares it against edbtype members to
    ''' pick its dialect.
    ''' </summary>
    Dim il_dbtype As Integer
    Public Property Dbtype() As edbtype
        Get
            Return il_dbtype
        End Get
        Set(ByVal Value As edbtype)
            il_dbtype = Value
        End Set
    End Property

    ''' <summary>
    ''' TrueCond is inserted as raw SQL text, so a string literal must arrive already quoted. For
    ''' example, ("Name", "'n/a'") gives ISNULL(Name,'n/a') on SQL Server and IIf(isnull(Name) =
    ''' True,'n/a',Name) on Access.
    ''' </summary>
    Public Function IfFieldIsNull(ByVal Fieldname As String, ByVal TrueCond As String) As String
        Dim SqlStr As String
        Try
            ' An empty replacement becomes a pair of single quotes, so the fragment still has a
            ' valid second argument instead of ending in a bare comma.
            If TrueCond = "" Then TrueCond = "''"
            If il_dbtype = edbtype.Access Then
                SqlStr = "IIf(isnull(" & Fieldname & ") = True," & TrueCond & "," & Fieldname & ")"
            ElseIf il_dbtype = edbtype.Sql Then
                SqlStr = "ISNULL(" & Fieldname & "," & TrueCond & ")"
            End If
            Return SqlStr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The number is concatenated as its decimal text, so ("Qty", 0) gives ISNULL(Qty,0) on SQL
    ''' Server and IIf(isnull(Qty) = True,0,Qty) on Access.
    ''' </summary>
    Public Function IfFieldIsNull(ByVal Fieldname As String, ByVal TrueCond As Integer) As String
        Dim SqlStr As String
        Try
            If il_dbtype = edbtype.Access Then
                SqlStr = "IIf(isnull(" & Fieldname & ") = True," & TrueCond & "," & Fieldname & ")"
            ElseIf il_dbtype = edbtype.Sql Then
                SqlStr = "ISNULL(" & Fieldname & "," & TrueCond & ")"
            End If
            Return SqlStr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The two dialects spell the fallback Boolean differently: Access gets the words True or
    ''' False, while SQL Server gets 1 or 0.
    ''' </summary>
    Public Function IfFieldIsNull(ByVal Fieldname As String, ByVal TrueCond As Boolean) As String
        Dim SqlStr As String
        Try
            If il_dbtype = edbtype.Access Then
                If TrueCond = 0 Then TrueCond = False Else TrueCond = True
                ' Concatenating a Boolean in Visual Basic yields the text True or False, which
                ' Access accepts as literals.
                SqlStr = "IIf(isnull(" & Fieldname & ") = True," & TrueCond & "," & Fieldname & ")"
            ElseIf il_dbtype = edbtype.Sql Then
                Dim SqlValue As Integer
                ' T-SQL has no Boolean literal, so the value is written as 1 or 0 to suit bit
                ' columns.
                If TrueCond = False Then SqlValue = 0 Else SqlValue = 1
                SqlStr = "ISNULL(" & Fieldname & "," & SqlValue & ")"
            End If
            Return SqlStr
        Catch ex As Exception
            Throw ex
        End Try
    End Function


    ''' <summary>
    ''' The separator replaces the default date delimiter. For example, ("OrderDate", ddMMyyyy, "-")
    ''' gives Format(OrderDate,'dd-MM-yyyy') on Access and
    ''' Replace(Convert(varchar,OrderDate,103),'/','-') on SQL Server. A format with no matching
    ''' Case returns Nothing.
    ''' </summary>
    Public Function FormatDateField(ByVal Fieldname As String, ByVal dateformat As edateformat, ByVal seperator As String) As String
        Dim SqlString As String
        Try
            If il_dbtype = edbtype.Access Then
                Select Case dateformat
                    Case edateformat.ddMMyyyy
                        SqlString = "Format(" & Fieldname & ",'dd" & seperator & "MM" & seperator & "yyyy')"
                    Case edateformat.ddMMyy
                        SqlString = "Format(" & Fieldname & ",'dd" & seperator & "MM" & seperator & "yy')"
                    Case edateformat.yyMMdd
                        SqlString = "Format(" & Fieldname & ",'yy" & seperator & "MM" & seperator & "dd')"
                    Case edateformat.yyyyMMdd
                        SqlString = "Format(" & Fieldname & ",'yyyy" & seperator & "MM" & seperator & "dd')"
                    Case edateformat.ddMMMyy
                        SqlString = "Format(" & Fieldname & ",'dd" & seperator & "MMM" & seperator & "yy')"
                    Case edateformat.ddMMMyyyy
                        SqlString = "Format(" & Fieldname & ",'dd" & seperator & "MMM" & seperator & "yyyy')"
                End Select
            ElseIf il_dbtype = edbtype.Sql Then
                ' SQL Server has no free-form pattern here, so a Convert style is chosen whose
                ' fixed delimiter is then replaced: styles 106 and 6 give dd mon yyyy and dd mon
                ' yy with spaces, styles 103 and 3 give dd/mm/yyyy and dd/mm/yy, and styles 111
                ' and 11 give yyyy/mm/dd and yy/mm/dd.
                Select Case dateformat
                    Case edateformat.ddMMMyyyy
                        SqlString = "Replace(Convert(varchar," & Fieldname & ",106),' ','" & seperator & "')"
                    Case edateformat.ddMMMyy
                        SqlString = "Replace(Convert(varchar," & Fieldname & ",6),' ','" & seperator & "')"
                    Case edateformat.ddMMyyyy
                        SqlString = "Replace(Convert(varchar," & Fieldname & ",103),'/','" & seperator & "')"
                    Case edateformat.ddMMyy
                        SqlString = "Replace(Convert(varchar," & Fieldname & ",3),'/','" & seperator & "')"
                    Case edateformat.yyyyMMdd
                        SqlString = "Replace(Convert(varchar," & Fieldname & ",111),'/','" & seperator & "')"
                    Case edateformat.yyMMdd
                        SqlString = "Replace(Convert(varchar," & Fieldname & ",11),'/','" & seperator & "')"
                End Select
            End If
            Return SqlString
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Works like FormatDateField but on a literal. Value is wrapped in single quotes, so it must
    ''' be date text the database itself can parse; on SQL Server it is first converted to datetime
    ''' so that the style codes apply.
    ''' </summary>
    Public Function FormatDateValue(ByVal Value As String, ByVal dateformat As edateformat, ByVal seperator As String) As String
        Dim SqlString As String
        Try


            If il_dbtype = edbtype.Access Then
                Select Case dateformat
                    Case edateformat.ddMMyyyy
                        SqlString = "Format('" & Value & "','dd" & seperator & "MM" & seperator & "yyyy')"
                    Case edateformat.ddMMyy
                        SqlString = "Format('" & Value & "','dd" & seperator & "MM" & seperator & "yy')"
                    Case edateformat.yyMMdd
                        SqlString = "Format('" & Value & "','yy" & seperator & "MM" & seperator & "dd')"
                    Case edateformat.yyyyMMdd
                        SqlString = "Format('" & Value & "','yyyy" & seperator & "MM" & seperator & "dd')"
                    Case edateformat.ddMMMyy
                        SqlString = "Format('" & Value & "','dd" & seperator & "MMM" & seperator & "yy')"
                    Case edateformat.ddMMMyyyy
                        SqlString = "Format('" & Value & "','dd" & seperator & "MMM" & seperator & "yyyy')"

                End Select

            ElseIf il_dbtype = edbtype.Sql Then
                Select Case dateformat
                    Case edateformat.ddMMMyyyy
                        SqlString = "Replace(Convert(varchar,Convert(datetime,'" & Value & "'),106),' ','" & seperator & "')"
                    Case edateformat.ddMMMyy
                        SqlString = "Replace(Convert(varchar,Convert(datetime,'" & Value & "'),6),' ','" & seperator & "')"
                    Case edateformat.ddMMyyyy
                        SqlString = "Replace(Convert(varchar,Convert(datetime,'" & Value & "'),103),'/','" & seperator & "')"
                    Case edateformat.ddMMyy
                        SqlString = "Replace(Convert(varchar,Convert(datetime,'" & Value & "'),3),'/','" & seperator & "')"
                    Case edateformat.yyyyMMdd
                        SqlString = "Replace(Convert(varchar,Convert(datetime,'" & Value & "'),111),'/','" & seperator & "')"
                    Case edateformat.yyMMdd
                        SqlString = "Replace(Convert(varchar,Convert(datetime,'" & Value & "'),11),'/','" & seperator & "')"
                End Select
            End If
            Return SqlString
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' For example, ("StartTime", hhmm, ".") gives Format(StartTime,'hh.mm') on Access and
    ''' Replace(Convert(varchar(5),StartTime,108),':','.') on SQL Server.
    ''' </summary>
    Public Function FormatTimeField(ByVal Fieldname As String, ByVal timeformat As eTimeFormat, ByVal seperator As String) As String
        Dim sqlstr As String
        Try

            If il_dbtype = edbtype.Access Then
                Select Case timeformat
                    Case eTimeFormat.hhmm
                        sqlstr = "Format(" & Fieldname & ",'hh" & seperator & "mm')"
                    Case eTimeFormat.hhmmss
                        sqlstr = "Format(" & Fieldname & ",'hh" & seperator & "mm" & seperator & "ss')"
                End Select


            ElseIf il_dbtype = edbtype.Sql Then
                Select Case timeformat
                    Case eTimeFormat.hhmm
                        ' Style 108 yields hh:mi:ss, and the five-character varchar keeps only
                        ' hh:mi, so the minutes-only format needs no separate style.
                        sqlstr = "Replace(Convert(varchar(5)," & Fieldname & ",108),':','" & seperator & "')"
                    Case eTimeFormat.hhmmss

                        sqlstr = "Replace(Convert(varchar," & Fieldname & ",108),':','" & seperator & "')"
                End Select
            End If

            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try

    End Function

    ''' <summary>
    ''' Number is appended as the Double's text and value as a raw SQL expression. For example,
    ''' (DateInterval.Month, 3, "OrderDate") gives DateAdd('m',3,OrderDate) on Access and
    ''' DateAdd(m,3,OrderDate) for any other database type.
    ''' </summary>
    Public Function DbDateAdd(ByVal dateinterval As Microsoft.VisualBasic.DateInterval, ByVal number As Double, ByVal value As String) As String
        Dim sqlstr As String = ""

        ' additional dbdateadd information

        'PRECISION    FORMAT(SQL SERVER)    FORMAT(Access)
        'YEAR          yy                    yyyy
        'QUARTER       qq                    q
        'MONTH         mm                    m
        'DAY OF YEAR    dy                    y
        'DAY            dd                   d
        'WEEK           wk                    ww
        'WEEKDAY        dw                     w
        'HOUR            hh                  h
        'MINUTE          mi                  n
        'SECOND          ss                   s
        'MILLISECOND     ms
        Try


            If il_dbtype = edbtype.Access Then

                ' Access's DateAdd takes the interval as a quoted string, while T-SQL takes it as
                ' a bare keyword, which is why the two branches differ only in the quotes.
                sqlstr = "DateAdd('" & ParseDateInterval(ToFieldInterval(dateinterval)) & "'," & number & "," & value & ")"
            Else
                sqlstr = "DateAdd(" & ParseDateInterval(ToFieldInterval(dateinterval)) & "," & number & "," & value & ")"

            End If
            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Unlike DbDateAdd, only Access and Sql produce text here; any other database type returns the
    ''' empty string set at the start. For example, (DateInterval.Year, "OrderDate") gives
    ''' DatePart(yyyy,OrderDate) on SQL Server.
    ''' </summary>
    Public Function DbDatePart(ByVal dateinterval As Microsoft.VisualBasic.DateInterval, ByVal value As String) As String
        Dim sqlstr As String = ""

        'precision Format(SQL SERVER) Format(Access)
        'year              yy               yyyy
        'QUARTER       qq                    q
        'MONTH         mm                    m
        'DAY OF YEAR    dy                    y
        'DAY            dd                   d
        'WEEK           wk                    ww
        'WEEKDAY        dw                     w
        'HOUR            hh                  h
        'MINUTE          mi                  n
        'SECOND          ss                   s
        'MILLISECOND     ms

        Try
            If il_dbtype = edbtype.Access Then
                sqlstr = "DatePart('" & ParseDateInterval(ToFieldInterval(dateinterval)) & "'," & value & ")"
            ElseIf il_dbtype = edbtype.Sql Then
                sqlstr = "DatePart(" & ParseDateInterval(ToFieldInterval(dateinterval)) & "," & value & ")"
            End If
            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns codes that both dialects accept: d, m and yyyy. Any other interval leaves the empty
    ''' string, which the callers then splice in as an empty interval argument.
    ''' </summary>
    Public Function ParseDateInterval(ByVal dateinterval As eDateInterval) As String
        Dim value As String = ""
        Try

            Select Case dateinterval
                Case eDateInterval.day
                    value = "d"
                Case eDateInterval.month
                    value = "m"
                Case eDateInterval.year
                    value = "yyyy"
            End Select


            Return value
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Only Year, Month and Day have a mapping. Every other DateInterval falls through to the zero
    ''' value below, which matches no eDateInterval member.
    ''' </summary>
    Private Function ToFieldInterval(ByVal dateinterval As Microsoft.VisualBasic.DateInterval) As eDateInterval
        Select Case dateinterval
            Case Microsoft.VisualBasic.DateInterval.Year
                Return eDateInterval.year
            Case Microsoft.VisualBasic.DateInterval.Month
                Return eDateInterval.month
            Case Microsoft.VisualBasic.DateInterval.Day
                Return eDateInterval.day
        End Select
        ' Zero is outside the enum's range of 1 to 7, so ParseDateInterval returns the empty
        ' string for it.
        Return CType(0, eDateInterval)
    End Function

    Public Function GetServerDate() As String
        If il_dbtype = edbtype.Access Then
        Else
        End If
    End Function

    ''' <summary>
    ''' For example, ("Active", True, NotEquals) gives Active &lt;&gt; True on Access and Active
    ''' &lt;&gt; 1 on SQL Server. Any operator other than Equals is treated as not-equals.
    ''' </summary>
    Public Function FieldIsBoolean(ByVal Fieldname As String, ByVal Condition As Boolean, ByVal comparisionoperator As eComparisionOperator) As String
        Dim SqlStr As String
        Try


            If il_dbtype = edbtype.Access Then
                If comparisionoperator = eComparisionOperator.Equals Then
                    ' The Boolean is concatenated as the word True or False, which the Access
                    ' branch relies on as a literal.
                    SqlStr = Fieldname & " = " & Condition
                Else
                    SqlStr = Fieldname & " <> " & Condition
                End If
            Else
                ' SQL Server compares against 1 or 0 because T-SQL has no Boolean literal.
                If comparisionoperator = eComparisionOperator.Equals Then
                    If Condition Then
                        SqlStr = Fieldname & " = " & 1
                    Else
                        SqlStr = Fieldname & " = " & 0
                    End If
                Else
                    If Condition Then
                        SqlStr = Fieldname & " <> " & 1
                    Else
                        SqlStr = Fieldname & " <> " & 0
                    End If
                End If
            End If
            Return SqlStr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' convertsize is used only on SQL Server. For example, ("Code", 20) gives Cast(Code as
    ''' varchar(20)), while Access gives Cstr(Code) and ignores the size.
    ''' </summary>
    Public Function ConvertToString(ByVal Fieldname As String, ByVal convertsize As Long) As String
        Dim sqlstr As String
        Try

            If il_dbtype = edbtype.Access Then
                sqlstr = "Cstr(" & Fieldname & ")"
            Else
                sqlstr = "Cast(" & Fieldname & " as varchar(" & convertsize & "))"
            End If
            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' For example, ("Qty") gives CInt(Qty) on Access and Cast(Qty as Int) for any other database
    ''' type.
    ''' </summary>
    Public Function ConvertToInteger(ByVal Fieldname As String) As String
        Dim sqlstr As String
        Try

            If il_dbtype = edbtype.Access Then
                sqlstr = "CInt(" & Fieldname & ")"
            Else
                sqlstr = "Cast(" & Fieldname & " as Int)"
            End If
            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Precision and scale matter only on SQL Server. For example, ("Amount", 10, 2) gives
    ''' Cast(Amount as numeric(10,2)), while Access gives Cdbl(Amount).
    ''' </summary>
    Public Function ConvertToNumber(ByVal Fieldname As String, ByVal fldPrecision As Integer, ByVal fldScale As Integer) As String
        Dim sqlstr As String
        Try

            If il_dbtype = edbtype.Access Then
                sqlstr = "Cdbl(" & Fieldname & ")"
            Else
                sqlstr = "Cast(" & Fieldname & " as numeric(" & fldPrecision & "," & fldScale & "))"
            End If
            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The result counts interval boundaries from dateField1 to dateField2, so the argument order
    ''' sets the sign. For example, (day, "StartDate", "EndDate") gives
    ''' DateDiff('d',StartDate,EndDate) on Access and DateDiff(dd,StartDate,EndDate) on SQL Server.
    ''' An interval outside the enum returns Nothing.
    ''' </summary>
    Public Function datediffformat(ByVal interval As eDateInterval, ByVal dateField1 As String, ByVal dateField2 As String) As String
        Dim sqlstr As String
        Try


            ' Access wants its interval codes quoted, and it uses n for minutes and ww for weeks.
            If il_dbtype = edbtype.Access Then
                Select Case interval
                    Case eDateInterval.year
                        sqlstr = "DateDiff('yyyy'," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.month
                        sqlstr = "DateDiff('m'," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.week
                        sqlstr = "DateDiff('ww'," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.day
                        sqlstr = "DateDiff('d'," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.hour
                        sqlstr = "DateDiff('h'," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.minute
                        sqlstr = "DateDiff('n'," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.seconds
                        sqlstr = "DateDiff('s'," & dateField1 & "," & dateField2 & ")"
                End Select
            Else
                ' T-SQL takes bare datepart keywords, with mi for minutes and wk for weeks.
                Select Case interval
                    Case eDateInterval.year
                        sqlstr = "DateDiff(yyyy," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.month
                        sqlstr = "DateDiff(mm," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.week
                        sqlstr = "DateDiff(wk," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.day
                        sqlstr = "DateDiff(dd," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.hour
                        sqlstr = "DateDiff(hh," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.minute
                        sqlstr = "DateDiff(mi," & dateField1 & "," & dateField2 & ")"
                    Case eDateInterval.seconds
                        sqlstr = "DateDiff(ss," & dateField1 & "," & dateField2 & ")"
                End Select
            End If
            Return sqlstr
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The dialect is fixed here but can be changed later through Dbtype; each method reads it
    ''' again when called.
    ''' </summary>
    Public Sub New(ByVal dbtype As edbtype)
        il_dbtype = dbtype
    End Sub

End Class
