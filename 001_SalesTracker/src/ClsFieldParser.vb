' Builds SQL expression text around field names, choosing between T-SQL syntax and VBA-style
' expression functions such as IIf, Format, CStr and DateAdd with quoted intervals. The choice
' depends on the global lg_LicenseType and lg_Edition values, which are read at call time. Every
' function is Shared, keeps no state, and returns a string for the caller to splice into a query.
' Field names, defaults and values are inserted verbatim without quoting, so callers must pass
' ready-made SQL. DbDateAdd and DbDatePart get their interval token from ParseDateInterval, while
' datediffformat maps intervals itself.
Imports System.Data.SqlClient

Public Class ClsFieldParser

    ''' <summary>
    ''' Chooses the output layout for FormatDateField; the letters give the order of day, month and
    ''' year parts, and MMM on its own yields only the month abbreviation.
    ''' </summary>
    Public Enum dateformat
        ddMMyyyy = 1
        ddMMyy = 2
        yyyyMMdd = 3
        yyMMdd = 4
        ddMMMyy = 5
        ddMMMyyyy = 6
        MMM = 7
        ddMMM = 8
    End Enum

    Public Enum TimeFormat
        hhmmss = 1
        hhmm = 2
    End Enum

    ''' <summary>
    ''' datediffformat handles all seven values, but ParseDateInterval maps only day, month and
    ''' year, so DbDateAdd and DbDatePart receive an empty token for the others.
    ''' </summary>
    Public Enum DateInterval
        year = 1
        month = 2
        day = 3
        week = 4
        hour = 5
        minute = 6
        seconds = 7
    End Enum

    ''' <summary>
    ''' FieldIsBoolean treats any value other than Equals as a not-equal comparison.
    ''' </summary>
    Public Enum ComparisionOperator
        Equals = 1
        NotEquals = 2
    End Enum

    ''' <summary>
    ''' TrueCond is pasted in as raw SQL, so a string default must arrive already quoted, e.g.
    ''' "'n/a'".
    ''' </summary>
    Public Shared Function FieldIsNull(ByVal Fieldname As String, ByVal TrueCond As String) As String
        Dim strnull As String = Nothing
        Try
            ' An empty default becomes the SQL empty-string literal, so FieldIsNull("Name","")
            ' gives ISNULL(Name,'') in T-SQL.
            If TrueCond = "" Then
                TrueCond = "''"
            End If
            ' This same licence and edition test is repeated in every builder below, so changing
            ' which settings get T-SQL means editing each copy.
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                strnull = "ISNULL(" & Fieldname & "," & TrueCond & ")"
            Else
                ' The VBA-style form repeats the field as the false branch, e.g. IIf(isnull(Qty) =
                ' True,0,Qty).
                strnull = "IIf(isnull(" & Fieldname & ") = True," & TrueCond & "," & Fieldname & ")"
            End If
            Return strnull
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The integer is concatenated as digits, so FieldIsNull("Qty",0) gives ISNULL(Qty,0) or
    ''' IIf(isnull(Qty) = True,0,Qty).
    ''' </summary>
    Public Shared Function FieldIsNull(ByVal Fieldname As String, ByVal TrueCond As Integer) As String
        Dim strnull As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                strnull = "ISNULL(" & Fieldname & "," & TrueCond & ")"
            Else
                strnull = "IIf(isnull(" & Fieldname & ") = True," & TrueCond & "," & Fieldname & ")"
            End If
            Return strnull
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Overloading for boolean
    Public Shared Function FieldIsNull(ByVal Fieldname As String, ByVal TrueCond As Boolean) As String
        Dim strnull As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                If TrueCond = False Then
                    TrueCond = False
                Else
                    TrueCond = True
                End If

                ' Concatenating a Boolean writes the words True or False into the SQL, e.g.
                ' ISNULL(Flag,True).
                strnull = "ISNULL(" & Fieldname & "," & TrueCond & ")"
            Else
                If TrueCond = False Then
                    TrueCond = False
                Else
                    TrueCond = True
                End If

                strnull = "IIf(isnull(" & Fieldname & ") = True," & TrueCond & "," & Fieldname & ")"
            End If
            Return strnull
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' The separator replaces the punctuation each style produces. For example, ddMMyyyy with "-"
    ''' on OrderDate gives Replace(Convert(varchar,OrderDate,103),'/','-') or
    ''' Format(OrderDate,'dd-MM-yyyy').
    ''' </summary>
    Public Shared Function FormatDateField(ByVal Fieldname As String, ByVal dateformat As dateformat, ByVal seperator As String) As String
        Dim strDateFormat As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                'Sqlserver
                Select Case dateformat
                    Case ClsFieldParser.dateformat.ddMMyyyy
                        strDateFormat = "Replace(Convert(varchar," & Fieldname & ",103),'/','" & seperator & "')"
                    Case ClsFieldParser.dateformat.ddMMyy
                        strDateFormat = "Replace(Convert(varchar," & Fieldname & ",3),'/','" & seperator & "')"
                    Case ClsFieldParser.dateformat.yyMMdd
                        strDateFormat = "Replace(Convert(varchar," & Fieldname & ",11),'/','" & seperator & "')"
                    Case ClsFieldParser.dateformat.yyyyMMdd
                        strDateFormat = "Replace(Convert(varchar," & Fieldname & ",111),'/','" & seperator & "')"
                    Case ClsFieldParser.dateformat.ddMMMyy
                        ' Styles 6 and 106 separate their parts with spaces, so the space is the
                        ' character replaced here, not the slash.
                        strDateFormat = "Replace(Convert(varchar," & Fieldname & ",6),' ','" & seperator & "')"
                    Case ClsFieldParser.dateformat.ddMMMyyyy
                        strDateFormat = "Replace(Convert(varchar," & Fieldname & ",106),' ','" & seperator & "')"
                    Case ClsFieldParser.dateformat.MMM
                        ' Truncating to varchar(3) keeps only the leading month abbreviation of
                        ' style 100 output, and no separator applies.
                        strDateFormat = "Convert(varchar(3), " & Fieldname & ", 100)"
                End Select
            Else
                Select Case dateformat
                    Case ClsFieldParser.dateformat.ddMMyyyy
                        ' The VBA-style branch embeds the separator directly into the Format
                        ' pattern instead of replacing characters afterwards.
                        strDateFormat = "Format(" & Fieldname & ",'dd" & seperator & "MM" & seperator & "yyyy')"
                    Case ClsFieldParser.dateformat.ddMMyy
                        strDateFormat = "Format(" & Fieldname & ",'dd" & seperator & "MM" & seperator & "yy')"
                    Case ClsFieldParser.dateformat.yyMMdd
                        strDateFormat = "Format(" & Fieldname & ",'yy" & seperator & "MM" & seperator & "dd')"
                    Case ClsFieldParser.dateformat.yyyyMMdd
                        strDateFormat = "Format(" & Fieldname & ",'yyyy" & seperator & "MM" & seperator & "dd')"
                    Case ClsFieldParser.dateformat.ddMMMyy
                        strDateFormat = "Format(" & Fieldname & ",'dd" & seperator & "MMM" & seperator & "yy')"
                    Case ClsFieldParser.dateformat.ddMMMyyyy
                        strDateFormat = "Format(" & Fieldname & ",'dd" & seperator & "MMM" & seperator & "yyyy')"
                    Case ClsFieldParser.dateformat.MMM
                        strDateFormat = "Format(" & Fieldname & ", 'MMM')"
                End Select
            End If

            Return strDateFormat
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function ConvertToString(ByVal Fieldname As String) As String
        Dim strCFieldName As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                ' varchar is given no length here; use the ConvertToString overload that takes a
                ' size when a specific length is needed.
                strCFieldName = "Convert(varchar," & Fieldname & ")"
            Else
                strCFieldName = "Cstr(" & Fieldname & ")"
            End If

            Return strCFieldName
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Style 108 yields hh:mi:ss. For hhmm, varchar(5) keeps only the first five characters before
    ''' the colons are replaced, so with "." a time of 14:05:30 becomes 14.05.
    ''' </summary>
    Public Shared Function FormatTimeField(ByVal Fieldname As String, ByVal timeformat As TimeFormat, ByVal seperator As String) As String
        Dim strTimeFormat As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                Select Case timeformat
                    Case ClsFieldParser.TimeFormat.hhmmss
                        strTimeFormat = "Replace(Convert(varchar," & Fieldname & ",108),':','" & seperator & "')"
                    Case ClsFieldParser.TimeFormat.hhmm
                        strTimeFormat = "Replace(Convert(varchar(5)," & Fieldname & ",108),':','" & seperator & "')"
                End Select
            Else
                Select Case timeformat
                    Case ClsFieldParser.TimeFormat.hhmmss
                        strTimeFormat = "Format(" & Fieldname & ",'hh" & seperator & "mm" & seperator & "ss')"
                    Case ClsFieldParser.TimeFormat.hhmm
                        strTimeFormat = "Format(" & Fieldname & ",'hh" & seperator & "mm')"
                End Select
            End If
            Return strTimeFormat
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' T-SQL takes the interval as a bare token, while the VBA-style DateAdd needs it quoted. For
    ''' example, DbDateAdd(month, 1, "OrderDate") gives DateAdd(m,1,OrderDate) or
    ''' DateAdd('m',1,OrderDate).
    ''' </summary>
    Public Shared Function DbDateAdd(ByVal dateinterval As DateInterval, ByVal number As Double, ByVal value As String) As String
        Dim retAdd As String = ""
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                retAdd = "DateAdd(" & ParseDateInterval(dateinterval) & "," & number & "," & value & ")"
            Else
                retAdd = "DateAdd('" + ParseDateInterval(dateinterval) + "'," & number & "," & value & ")"
            End If

            Return retAdd
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' This uses the same quoting split as DbDateAdd, e.g. DatePart(yyyy,OrderDate) versus
    ''' DatePart('yyyy',OrderDate).
    ''' </summary>
    Public Shared Function DbDatePart(ByVal dateinterval As DateInterval, ByVal value As String) As String
        Dim retDatePart As String = ""
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                retDatePart = "DatePart(" & ParseDateInterval(dateinterval) & "," & value & ")"
            Else
                retDatePart = "DatePart('" + ParseDateInterval(dateinterval) + "'," & value & ")"
            End If

            Return retDatePart
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Returns the bare tokens d, m and yyyy, which both dialects accept; the callers decide
    ''' whether to add quotes.
    ''' </summary>
    Public Shared Function ParseDateInterval(ByVal dateinterval As DateInterval) As String
        Dim par As String = ""
        Try
            Select Case dateinterval
                Case DateInterval.day
                    par = "d"
                Case DateInterval.month
                    par = "m"
                Case DateInterval.year
                    par = "yyyy"
            End Select
            Return par
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Shortname is used only in the VBA-style branch, where it is written as True or False for
    ''' MONTHNAME's abbreviate argument; DATENAME always returns the full name.
    ''' </summary>
    Public Shared Function GetMonthname(ByVal Fieldname As String, Optional ByVal Shortname As Boolean = False)
        Dim month As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                month = "DATENAME(MM," & Fieldname & ")"
            Else
                month = "MONTHNAME(MONTH(" & Fieldname & ")," & Shortname & ")"
            End If
            Return month
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Builds a complete comparison, not just an operand, so the result can go straight into a
    ''' WHERE clause.
    ''' </summary>
    Public Shared Function FieldIsBoolean(ByVal Fieldname As String, ByVal Condition As Boolean, ByVal comparisionoperator As ComparisionOperator) As String
        Dim strBoolean As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                If comparisionoperator = ClsFieldParser.ComparisionOperator.Equals Then
                    If Condition Then
                        ' The T-SQL form compares against 1 or 0, so FieldIsBoolean("Active",
                        ' True, NotEquals) gives Active <> 1.
                        strBoolean = Fieldname + " = " + CStr(1)
                    Else
                        strBoolean = Fieldname + " = " + CStr(0)
                    End If
                Else
                    If Condition Then
                        strBoolean = Fieldname + " <> " + CStr(1)
                    Else
                        strBoolean = Fieldname + " <> " + CStr(0)
                    End If
                End If
            Else
                If comparisionoperator = ClsFieldParser.ComparisionOperator.Equals Then
                    ' CStr renders the Boolean as True or False, e.g. Active = True.
                    strBoolean = Fieldname + " = " + CStr(Condition)
                Else
                    strBoolean = Fieldname + " <> " + CStr(Condition)
                End If
            End If
            Return strBoolean
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    'Overloadin strinf for string convertion
    Public Shared Function ConvertToString(ByVal Fieldname As String, ByVal convertsize As Long) As String
        Dim strCFieldNamesize As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                ' ConvertToString("Code", 10) gives Cast(Code as varchar(10)).
                strCFieldNamesize = "Cast(" & Fieldname & " as varchar(" & convertsize & "))"
            Else
                ' The size has no effect in this dialect; the result is the same as the
                ' single-argument overload.
                strCFieldNamesize = "Cstr(" & Fieldname & ")"
            End If
            Return strCFieldNamesize
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function ConvertToInteger(ByVal Fieldname As String) As String
        Dim strCFieldNumber As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                ' For example, ConvertToInteger("Qty") gives Cast(Qty as Int) or CInt(Qty).
                strCFieldNumber = "Cast(" & Fieldname & " as Int)"
            Else
                strCFieldNumber = "CInt(" & Fieldname & ")"
            End If
            Return strCFieldNumber
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    Public Shared Function ConvertToNumber(ByVal Fieldname As String, ByVal fldPrecision As Integer, ByVal fldScale As Integer) As String
        Dim strCFieldNumber As String = Nothing
        Try
            If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
                ' Precision and scale matter only for T-SQL, e.g. (Price, 18, 2) gives Cast(Price
                ' as numeric(18,2)); the VBA-style branch always converts with Cdbl.
                strCFieldNumber = "Cast(" & Fieldname & " as numeric(" & fldPrecision & "," & fldScale & "))"
            Else
                strCFieldNumber = "Cdbl(" & Fieldname & ")"
            End If
            Return strCFieldNumber
        Catch ex As Exception
            Throw ex
        End Try
    End Function

    ''' <summary>
    ''' Each interval maps to its own token per dialect. For example, minute with A and B gives
    ''' DateDiff(mi,A,B) in T-SQL and DateDiff('n',A,B) otherwise.
    ''' </summary>
    Public Shared Function datediffformat(ByVal interval As ClsFieldParser.DateInterval, ByVal dateField1 As String, ByVal dateField2 As String) As String
        Dim dtdiff As String = Nothing
        Try
            ' This is the same test as elsewhere, with the edition operands reordered; the result
            ' does not change.
            If lg_LicenseType = 3 Or lg_Edition = 7 Or lg_Edition = 5 Then
                Select Case interval
                    Case ClsFieldParser.DateInterval.year
                        dtdiff = "DateDiff(yyyy," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.month
                        dtdiff = "DateDiff(mm," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.week
                        dtdiff = "DateDiff(wk," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.day
                        dtdiff = "DateDiff(dd," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.hour
                        dtdiff = "DateDiff(hh," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.minute
                        dtdiff = "DateDiff(mi," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.seconds
                        dtdiff = "DateDiff(ss," & dateField1 & "," & dateField2 & ")"
                End Select
            Else
                Select Case interval
                    Case ClsFieldParser.DateInterval.year
                        dtdiff = "DateDiff('yyyy'," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.month
                        dtdiff = "DateDiff('m'," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.week
                        dtdiff = "DateDiff('ww'," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.day
                        dtdiff = "DateDiff('d'," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.hour
                        dtdiff = "DateDiff('h'," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.minute
                        dtdiff = "DateDiff('n'," & dateField1 & "," & dateField2 & ")"
                    Case ClsFieldParser.DateInterval.seconds
                        dtdiff = "DateDiff('s'," & dateField1 & "," & dateField2 & ")"
                End Select
            End If
            Return dtdiff
        Catch ex As Exception
            Throw ex
        End Try
    End Function

End Class
