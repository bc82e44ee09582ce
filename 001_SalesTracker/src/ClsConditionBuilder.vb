' Collects filter conditions (field, comparison operator, value type and one or two values) as
' rows in a private DataTable and turns them into SQL condition text appended to a base query.
' Callers construct the object, which builds the table, optionally set BaseQuery, call Add once
' per condition, then call GetQuery. GetQuery walks the rows in order, asks ConditionBuilder for
' each operator-and-value fragment, and joins them with AND. The private helpers produce the value
' text: quotes are doubled, numbers are validated, and the date delimiter and boolean literal
' depend on the global lg_LicenseType and lg_Edition values. GetQuery disposes the table when it
' finishes.
Imports System.Text
Imports System.Globalization
Public Class ClsConditionBuilder
    ''' <summary>
    ''' Text placed before the generated conditions; GetQuery searches it for WHERE to decide
    ''' whether to add one.
    ''' </summary>
    Private ws_BaseQuery As String
    ''' <summary>
    ''' Holds one row per Add call, with columns defined in wp_TableFormat; it is created in the
    ''' constructor so Add can use it at once.
    ''' </summary>
    Private tblFilterCondition As DataTable

    ''' <summary>
    ''' Returns the delimiter wrapped around date and time literals. When lg_LicenseType is 3 or
    ''' lg_Edition is 5 or 7, a single quote is returned whatever WithHash says; otherwise WithHash
    ''' picks "#" (True) or "'" (False).
    ''' </summary>
    Private Function wf_ReturnDateChar(Optional ByVal WithHash As Object = True) As String
        wf_ReturnDateChar = ""

        If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
            wf_ReturnDateChar = "'"
        Else
            If WithHash Then
                wf_ReturnDateChar = "#"
            Else
                wf_ReturnDateChar = "'"

            End If
        End If
    End Function

    ''' <summary>
    ''' Produces the boolean literal: 1 or 0 under the same lg_LicenseType/lg_Edition test used for
    ''' the date delimiter, otherwise the Boolean True or False, which becomes the text True or
    ''' False when concatenated into the condition.
    ''' </summary>
    Private Function wf_ReturnBooleanVal(ByVal condition) As Object
        If lg_LicenseType = 3 Or lg_Edition = 5 Or lg_Edition = 7 Then
            If condition = True Then wf_ReturnBooleanVal = 1 Else wf_ReturnBooleanVal = 0

        Else
            If condition = True Then wf_ReturnBooleanVal = True Else wf_ReturnBooleanVal = False

        End If
    End Function

    ''' <summary>
    ''' Doubles every single quote so the value can sit inside a '...' literal, e.g. O'Neil becomes
    ''' O''Neil; Nothing and DBNull give an empty string, so Equals then yields = ''.
    ''' </summary>
    Private Function wf_EscapeQuote(ByVal value As Object) As String
        If IsNothing(value) OrElse IsDBNull(value) Then Return ""
        Return Replace(CStr(value), "'", "''")
    End Function

    ''' <summary>
    ''' Validates a value meant for a numeric literal and returns its text unchanged rather than a
    ''' reformatted number, so "1e3" passes and is emitted as 1e3.
    ''' </summary>
    Private Function wf_NumericValue(ByVal value As Object) As String
        Dim ws_Value As String = ""
        Dim wd_Parsed As Double

        ' Strings are trimmed; enums go through Int64 so the number is emitted rather than the
        ' member name; other values use invariant culture so decimals are written with a dot.
        If Not (IsNothing(value) OrElse IsDBNull(value)) Then
            If TypeOf value Is String Then
                ws_Value = Trim(CStr(value))
            Else
                ws_Value = Convert.ToString(If(TypeOf value Is [Enum], Convert.ToInt64(value), value), CultureInfo.InvariantCulture)
            End If
        End If

        ' Nothing or DBNull leaves empty text, which fails here and raises. NumberStyles.Float
        ' allows no thousands separator, so "1,5" is rejected while " 2.5 " (trimmed to "2.5")
        ' passes.
        If Not Double.TryParse(ws_Value, NumberStyles.Float, CultureInfo.InvariantCulture, wd_Parsed) Then
            Err.Raise(-1, "ClsConditionBuilder", "Invalid numeric condition value")
        End If

        Return ws_Value
    End Function


    Public Property BaseQuery() As String
        Get
            Return ws_BaseQuery
        End Get
        Set(ByVal value As String)
            ws_BaseQuery = value
        End Set
    End Property

    Public Sub New()
        wp_TableFormat()
    End Sub
    Public Enum ComparisionOperator
        Equals = 1
        NotEquals
        GreaterThan
        LesserThan
        Between
        Contains
        BeginsWith
        EndsWith
        GreaterThanEquals
        LesserThanEquals
        DoesNotContains
        DoesNotBeginWith
        DoesNotEndWith
        NotBetween
    End Enum

    Public Enum DataType
        StringType = 1
        NumericType
        DateType
        BooleanType
        TimeType
    End Enum

    ''' <summary>
    ''' Stores one condition for GetQuery; nothing is rendered yet, so unsupported operator/type
    ''' pairs or unparseable values only fail when GetQuery runs.
    ''' </summary>
    Public Sub Add(ByVal FieldName As String, ByVal comparisionoperator As ComparisionOperator, ByVal ConditonDatatype As DataType, ByVal condition1 As Object, Optional ByVal condition2 As Object = Nothing, Optional ByVal DateWithHash As Boolean = True)
        Dim drFilterCondition As DataRow

        Try
            ' Condition2 is accepted only with Between or NotBetween, which in turn need both
            ' values; any other operator with a non-Nothing condition2 raises before a row is
            ' created.
            If comparisionoperator <> ClsConditionBuilder.ComparisionOperator.Between And comparisionoperator <> ClsConditionBuilder.ComparisionOperator.NotBetween And Not IsNothing(condition2) Then
                Err.Raise(-1, "ClsConditionBuilder", "Condition2 can only be used for " + comparisionoperator.ToString + " operator")
            ElseIf (comparisionoperator = ClsConditionBuilder.ComparisionOperator.Between Or comparisionoperator = ClsConditionBuilder.ComparisionOperator.NotBetween) And (IsNothing(condition1) Or IsNothing(condition2)) Then
                Err.Raise(-1, "ClsConditionBuilder", "Both the condtions are required for " + comparisionoperator.ToString + " operator")
            End If

        Catch ex As Exception
            Throw ex

        End Try

        drFilterCondition = tblFilterCondition.NewRow

        Try
            drFilterCondition.Item("FieldName") = FieldName
            drFilterCondition.Item("ComparisionOperator") = comparisionoperator
            drFilterCondition.Item("ConditionDataType") = ConditonDatatype
            ' Kept as the caller's object; conversion to text happens later in ConditionBuilder.
            drFilterCondition.Item("Condition1") = condition1
            drFilterCondition.Item("Condition2") = condition2
            ' Stored per row so each condition can choose its own date delimiter.
            drFilterCondition.Item("DateHashChar") = DateWithHash

            tblFilterCondition.Rows.Add(drFilterCondition)

        Catch ex As Exception
            Throw ex

        Finally
            drFilterCondition = Nothing

        End Try

    End Sub

    ''' <summary>
    ''' Builds the schema: StaticID is an auto-incrementing Int64 primary key starting at 1, giving
    ''' each added row a unique key; operator and data type columns are typed as the nested enums,
    ''' and value columns as Object.
    ''' </summary>
    Private Sub wp_TableFormat()
        Try
            tblFilterCondition = New DataTable
            tblFilterCondition.Columns.Add.ColumnName = "StaticID"
            tblFilterCondition.Columns("StaticID").DataType = GetType(Int64)
            tblFilterCondition.PrimaryKey = New DataColumn() {tblFilterCondition.Columns("StaticID")}
            tblFilterCondition.Columns("StaticID").AutoIncrement = True
            tblFilterCondition.Columns("StaticID").AutoIncrementSeed = 1

            tblFilterCondition.Columns.Add.ColumnName = "FieldName"
            tblFilterCondition.Columns("FieldName").DataType = GetType(String)
            tblFilterCondition.Columns("FieldName").DefaultValue = ""

            tblFilterCondition.Columns.Add.ColumnName = "ComparisionOperator"
            tblFilterCondition.Columns("ComparisionOperator").DataType = GetType(ComparisionOperator)

            tblFilterCondition.Columns.Add.ColumnName = "ConditionDataType"
            tblFilterCondition.Columns("ConditionDataType").DataType = GetType(DataType)

            tblFilterCondition.Columns.Add.ColumnName = "Condition1"
            tblFilterCondition.Columns("Condition1").DataType = GetType(Object)
            tblFilterCondition.Columns("Condition1").DefaultValue = ""

            tblFilterCondition.Columns.Add.ColumnName = "Condition2"
            tblFilterCondition.Columns("Condition2").DataType = GetType(Object)
            tblFilterCondition.Columns("Condition2").DefaultValue = ""

            ' Add always writes a Boolean here; the "" default only applies to rows created
            ' another way.
            tblFilterCondition.Columns.Add.ColumnName = "DateHashChar"
            tblFilterCondition.Columns("DateHashChar").DataType = GetType(Object)
            tblFilterCondition.Columns("DateHashChar").DefaultValue = ""

        Catch ex As Exception
            Throw ex

        End Try
    End Sub
    ''' <summary>
    ''' Returns BaseQuery plus one AND-joined fragment per stored row, in the order the rows were
    ''' added.
    ''' </summary>
    Public Function GetQuery() As String
        Dim drFilterCondition As DataRow
        Dim sb_ConditionCollection As New StringBuilder
        Dim ws_ActualQuery As String = Nothing

        Try

            For Each drFilterCondition In tblFilterCondition.Rows
                ' Column names here differ in case from the schema ("comparisionoperator",
                ' "ConditionDatatype"); DataTable name lookup falls back to case-insensitive
                ' matching, so they resolve. Each piece starts with " AND " so the joined text has
                ' a leading connector that later steps strip or keep.
                sb_ConditionCollection.Append(" AND " & drFilterCondition("FieldName") & ConditionBuilder(drFilterCondition("comparisionoperator"), drFilterCondition("ConditionDatatype"), drFilterCondition("Condition1"), drFilterCondition("Condition2"), drFilterCondition("DateHashChar")))
            Next


            ' With no rows the base query is returned as is, which is Nothing if BaseQuery was
            ' never set.
            If (sb_ConditionCollection.ToString <> "") Then
                'Check Base Query 
                If BaseQuery <> "" Then
                    'Check Where Clause Exists in Base Query
                    If (InStr(BaseQuery, "WHERE") > 0) Then
                        ' When WHERE is already present the leading AND is kept so the new
                        ' conditions extend it, e.g. "... WHERE Active = 1" followed by "AND
                        ' Amount > 5".
                        ws_ActualQuery = BaseQuery & " " & Trim(sb_ConditionCollection.ToString)
                    Else
                        ' Mid from position 4 drops the "AND" left after Trim: " AND Amount > 5"
                        ' trims to "AND Amount > 5" and becomes " Amount > 5", so "SELECT * FROM
                        ' Sales" turns into "SELECT * FROM Sales WHERE  Amount > 5".
                        ws_ActualQuery = BaseQuery & " WHERE " & Mid(Trim(sb_ConditionCollection.ToString), 4)
                    End If
                Else
                    ' With no base query only the condition text is returned, starting with a
                    ' space and without WHERE.
                    ws_ActualQuery = BaseQuery & Mid(Trim(sb_ConditionCollection.ToString), 4)
                End If

            Else
                ws_ActualQuery = BaseQuery

            End If

            Return ws_ActualQuery


        Catch ex As Exception
            Throw ex
        Finally
            drFilterCondition = Nothing
            ' Runs whether or not building succeeded, after the return value has been computed.
            tblFilterCondition.Dispose()
        End Try

    End Function
    ''' <summary>
    ''' Turns one stored row into " operator value" text. Each operator supports only some data
    ''' types: Equals and NotEquals take all five, ordering and range operators take numeric, date
    ''' and time, and the Like-based operators take strings only.
    ''' </summary>
    Private Function ConditionBuilder(ByVal compOperator As ComparisionOperator, ByVal condDataType As DataType, ByVal Condition1 As Object, Optional ByVal Condition2 As Object = Nothing, Optional ByVal DateWithHash As Boolean = True) As Object

        Try
            Dim tempcondition As String = ""
            ' Computed once for all branches; string, numeric and boolean branches ignore it.
            Dim DateChar As String = wf_ReturnDateChar(DateWithHash)

            Select Case compOperator

                Case ComparisionOperator.Equals
                    If condDataType = DataType.StringType Then
                        tempcondition = " = '" & wf_EscapeQuote(Condition1) & "'"
                    ElseIf condDataType = DataType.NumericType Then
                        tempcondition = " = " & wf_NumericValue(Condition1)
                    ElseIf condDataType = DataType.DateType Then
                        ' CDate converts the value (strings are parsed with the current culture),
                        ' and the fixed yyyy-MM-dd format drops any time part; TimeType branches
                        ' use 24-hour HH:mm:ss and drop the date.
                        tempcondition = " = " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & " "
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " = " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & " "
                    ElseIf condDataType = DataType.BooleanType Then
                        tempcondition = " = " & wf_ReturnBooleanVal(Condition1)
                    End If

                Case ComparisionOperator.NotEquals
                    If condDataType = DataType.StringType Then
                        tempcondition = " <> '" & wf_EscapeQuote(Condition1) & "'"
                    ElseIf condDataType = DataType.NumericType Then
                        tempcondition = " <> " & wf_NumericValue(Condition1)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " <> " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & " "
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " <> " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & " "
                    ElseIf condDataType = DataType.BooleanType Then
                        tempcondition = " <> " & wf_ReturnBooleanVal(Condition1)
                    End If

                Case ComparisionOperator.Between
                    If condDataType = DataType.NumericType Then
                        ' Both ends are validated separately, e.g. 10 and 20 give " Between 10 AND
                        ' 20".
                        tempcondition = " Between " & wf_NumericValue(Condition1) & " AND " & wf_NumericValue(Condition2)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " Between " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & " And " & DateChar & Format(CDate(Condition2), "yyyy-MM-dd") & DateChar & " "
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " Between " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & " And " & DateChar & Format(CDate(Condition2), "HH:mm:ss") & DateChar & " "
                    End If

                ' Contains wraps the escaped text in % on both sides; BeginsWith and EndsWith
                ' below put % only after or before it.
                Case ComparisionOperator.Contains
                    If condDataType = DataType.StringType Then
                        tempcondition = " Like '%" & wf_EscapeQuote(Condition1) & "%'"
                    End If

                Case ComparisionOperator.BeginsWith
                    If condDataType = DataType.StringType Then
                        tempcondition = " Like '" & wf_EscapeQuote(Condition1) & "%'"
                    End If

                Case ComparisionOperator.EndsWith
                    If condDataType = DataType.StringType Then
                        tempcondition = " Like '%" & wf_EscapeQuote(Condition1) & "'"
                    End If

                Case ComparisionOperator.GreaterThan
                    If condDataType = DataType.NumericType Then
                        tempcondition = " > " & wf_NumericValue(Condition1)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " > " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & ""
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " > " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & ""
                    End If

                Case ComparisionOperator.LesserThan
                    If condDataType = DataType.NumericType Then
                        tempcondition = " < " & wf_NumericValue(Condition1)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " < " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & ""
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " < " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & ""
                    End If

                Case ComparisionOperator.GreaterThanEquals
                    If condDataType = DataType.NumericType Then
                        tempcondition = " >= " & wf_NumericValue(Condition1)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " >= " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & ""
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " >= " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & ""
                    End If

                Case ComparisionOperator.LesserThanEquals
                    If condDataType = DataType.NumericType Then
                        tempcondition = " <= " & wf_NumericValue(Condition1)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " <= " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & ""
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " <= " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & ""
                    End If

                Case ComparisionOperator.DoesNotContains
                    If condDataType = DataType.StringType Then
                        tempcondition = " Not Like '%" & wf_EscapeQuote(Condition1) & "%'"
                    End If

                Case ComparisionOperator.DoesNotBeginWith
                    If condDataType = DataType.StringType Then
                        tempcondition = " Not Like '" & wf_EscapeQuote(Condition1) & "%'"
                    End If

                Case ComparisionOperator.DoesNotEndWith
                    If condDataType = DataType.StringType Then
                        tempcondition = " Not Like '%" & wf_EscapeQuote(Condition1) & "'"
                    End If

                ' Same shapes as Between, prefixed with Not.
                Case ComparisionOperator.NotBetween
                    If condDataType = DataType.NumericType Then
                        tempcondition = " Not Between " & wf_NumericValue(Condition1) & " AND " & wf_NumericValue(Condition2)
                    ElseIf condDataType = DataType.DateType Then
                        tempcondition = " Not Between " & DateChar & Format(CDate(Condition1), "yyyy-MM-dd") & DateChar & " And " & DateChar & Format(CDate(Condition2), "yyyy-MM-dd") & DateChar & " "
                    ElseIf condDataType = DataType.TimeType Then
                        tempcondition = " Not Between " & DateChar & Format(CDate(Condition1), "HH:mm:ss") & DateChar & " And " & DateChar & Format(CDate(Condition2), "HH:mm:ss") & DateChar & " "
                    End If

            End Select

            'Comparision Operator
            If tempcondition = "" Then
                ' Raised for any operator and data type pair without a branch above, e.g. Contains
                ' with NumericType or GreaterThan with BooleanType; the empty string is the only
                ' signal, so every branch must yield non-empty text.
                Err.Raise(-1, "ClsConditionBuilder", "Comparision Operator Does Not Exists")
            End If

            Return tempcondition

        Catch ex As Exception
            Throw ex
        End Try
    End Function
End Class
