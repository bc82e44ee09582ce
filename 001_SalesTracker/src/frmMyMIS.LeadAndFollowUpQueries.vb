' Builds the SQL text for five grouped summary reports over enquiries: quantity per product, value
' per product, follow-ups per type, enquiries per status, and won enquiries per reason. Each
' function starts from a fixed SELECT/FROM, then narrows it to an employee and/or team using the
' shared fields wl_Title_empID and wl_Title_TeamID, following lg_Edition and the CallingFrm mode.
' That text becomes the BaseQuery of a ClsConditionBuilder, which adds a date filter from the
' dtpFromDate/dtpToDate pickers. GetQuery's result then gets GROUP BY and ORDER BY on the label
' column and is returned. The two fields are only read here, so they must hold the intended scope
' before any of these functions runs.
Option Strict Off
Option Explicit On

Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Employee scope read by every query builder below. Depending on the mode, 0 means "no single
    ''' employee", -1 takes part in the Organization "everything" test, and in other editions only a
    ''' value above 0 adds a filter.
    ''' </summary>
    Private wl_Title_empID As Long
    ''' <summary>
    ''' Team scope paired with wl_Title_empID. -1 suppresses the team clause in the My and
    ''' Coordinator modes, while 0 is the "no team" value tested in the Adhoc mode.
    ''' </summary>
    Private wl_Title_TeamID As Long

    ''' <summary>
    ''' Returns SQL that sums EnquiryProduct.epQuantity per product name. When an exception occurs
    ''' it shows a message box and ends without a Return, so the caller receives Nothing.
    ''' </summary>
    Private Function wf_Query_1004() As String
        Me.Cursor = Cursors.WaitCursor
        Dim lc_ClsCondition As New ClsConditionBuilder
        Dim ls_Query As String
        Try
            ' The base query has no WHERE yet, so each scope branch below has to open with WHERE
            ' rather than AND. Each row also carries a constant 0.01 under the [%] column, and
            ' this query never computes any real percentage.
            ls_Query = "SELECT Product.prodName AS [Product]," & _
                       "SUM(epQuantity) AS [Count]," & _
                       "0.01 AS [%] " & _
                       " FROM (EnquiryProduct " & _
                       "  LEFT JOIN Product ON " & _
                       " Product.prodID = EnquiryProduct.prodID) " & _
                       " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryProduct.enqID "
            ' Only edition 5 uses the CallingFrm modes. Any other edition goes to the Else branch,
            ' which filters by employee alone.
            If lg_Edition = 5 Then
                ' A CallingFrm value not listed below adds no scope clause, so the query covers
                ' every enquiry.
                Select Case CallingFrm
                    ' Example: with empID 12 and TeamID -1 this yields "WHERE Enquiry.empID =12 ".
                    ' With TeamID 4 it also appends "AND Enquiry.tID =4".
                    Case "My"
                        ls_Query = ls_Query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    ' Coordinator builds exactly the same clause as My. A change to one of them
                    ' does not carry over to the other.
                    Case "Coordinator"
                        ls_Query = ls_Query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    ' The team is always filtered. The employee is added only when empID is
                    ' non-zero, so empID 0 counts the whole team.
                    Case "Team"
                        If wl_Title_empID <> 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        Else
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                        End If
                    ' The first two branches cover the cases where exactly one of the two ids is
                    ' 0. Every other combination falls to Else and filters on both ids. That
                    ' includes both ids being 0, which produces "tID =0 AND empID=0".
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' Only when both ids are -1 is the query left unfiltered, so every enquiry is
                    ' counted.
                    Case "Organization"
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            ls_Query = ls_Query
                        Else
                            ' empID 0 restricts the query to the team. Any other value, including
                            ' -1 when TeamID is not -1, filters on both ids. For example, TeamID
                            ' -1 with empID 7 gives "tID =-1 AND empID=7".
                            If wl_Title_empID = 0 Then
                                ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                            Else
                                ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                                ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If

                        End If

                End Select
            Else
                ' Outside edition 5, an employee id of 0 or less adds no clause and the query
                ' covers all employees.
                If wl_Title_empID > 0 Then
                    ls_Query = ls_Query & " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' The scoped text is handed over as the base query. The date condition is added on top
            ' of it by the builder, not by string concatenation here.
            lc_ClsCondition.BaseQuery = ls_Query

            ' Both pickers must be enabled for any date filter to apply. If either is disabled, or
            ' neither is checked, no date condition is added.
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                ' With only From checked, the filter is enqDate >= the full From value, time of
                ' day included. A From of 10:30 on a given day therefore excludes earlier entries
                ' on that same day.
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    lc_ClsCondition.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                End If

                ' With both checked, Between is given only the .Date parts, so the times shown in
                ' the pickers have no effect on the range.
                If (dtpFromDate.Checked = True And dtpToDate.Checked = True) Then
                    lc_ClsCondition.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                                     dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If
                ' With only To checked, the filter is enqDate <= the full To value, time included.
                ' This is unlike the Between case, which drops the time.
                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    lc_ClsCondition.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, _
                                         dtpToDate.Value, Nothing, True)
                End If
            End If

            ' The builder's combined query replaces the local text, so GROUP BY has to be appended
            ' after this call and not before it.
            ls_Query = lc_ClsCondition.GetQuery

            ' Because Product is LEFT JOINed, enquiry products whose prodID matches no Product row
            ' come back as one group with a NULL product name.
            ls_Query = ls_Query & " GROUP BY Product.prodName order by Product.prodName"
            Return ls_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Returns SQL that sums EnquiryProduct.epAmount per product name under a [Value] column. Its
    ''' scope, date and error handling are the same as wf_Query_1004, and only the summed column
    ''' differs.
    ''' </summary>
    Private Function wf_Query_1005() As String
        Me.Cursor = Cursors.WaitCursor
        Dim lc_ClsCondition As New ClsConditionBuilder
        Dim ls_Query As String
        Try
            ' The base query again has no WHERE, so the scope branches below open with WHERE.
            ls_Query = "SELECT Product.prodName AS [Product]," & _
                       "SUM(epAmount) AS [Value]," & _
                       "0.01 AS [%] " & _
                       " FROM (EnquiryProduct " & _
                       "  LEFT JOIN Product ON " & _
                       " Product.prodID = EnquiryProduct.prodID) " & _
                       " LEFT JOIN Enquiry ON Enquiry.enqID = EnquiryProduct.enqID "
            ' Edition 5 picks the scope clause from CallingFrm. Other editions filter by employee
            ' only when its id is above 0.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_Query = ls_Query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_Query = ls_Query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID <> 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        Else
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                        End If
                    ' Exactly one id being 0 selects a single filter. Any other pair, including
                    ' both 0, filters on both ids.
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' Both ids at -1 leave the value report unfiltered.
                    Case "Organization"
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            ls_Query = ls_Query
                        Else
                            If wl_Title_empID = 0 Then
                                ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                            Else
                                ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                                ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If

                        End If

                End Select
            Else
                If wl_Title_empID > 0 Then
                    ls_Query = ls_Query & " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' The scoped text becomes the builder's base, and the date condition on
            ' Enquiry.enqDate is added to it next.
            lc_ClsCondition.BaseQuery = ls_Query

            ' The same three picker states as in wf_Query_1004 apply here, with the time of day
            ' kept for one-sided limits and dropped for Between.
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    lc_ClsCondition.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                End If

                If (dtpFromDate.Checked = True And dtpToDate.Checked = True) Then
                    lc_ClsCondition.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                                     dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If
                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    lc_ClsCondition.Add("Enquiry.enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, _
                                         dtpToDate.Value, Nothing, True)
                End If
            End If

            ls_Query = lc_ClsCondition.GetQuery

            ' Totals are grouped and sorted by product name. A NULL name gathers the amounts that
            ' have no matching product.
            ls_Query = ls_Query & " GROUP BY Product.prodName order by Product.prodName"
            Return ls_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Returns SQL that counts Followup rows per follow-up type name, which is looked up in
    ''' usrChild. Scoping is done through the enquiry the follow-up belongs to, and the date filter
    ''' applies to the follow-up's own date.
    ''' </summary>
    Private Function wf_Query_1101() As String
        Me.Cursor = Cursors.WaitCursor
        Dim lc_ClsCondition As New ClsConditionBuilder
        Dim ls_Query As String
        Try
            ' Enquiry is LEFT JOINed only so that its empID and tID can be filtered. Once a scope
            ' clause tests those columns, follow-ups with no matching enquiry are dropped, because
            ' NULL never satisfies the equality.
            ls_Query = "SELECT usrChild.usrcName AS [Follow Up Type]," & _
                       "COUNT(Followup.fupID) AS [Count], " & _
                       "0.01 AS [%] " & _
                       "FROM (Followup " & _
                       "LEFT JOIN usrChild ON " & _
                       "Followup.fupType_usrcID = usrChild.usrcID) " & _
                       "LEFT JOIN Enquiry ON " & _
                       "Followup.enqID = Enquiry.enqID "
            ' The scope selection matches the product reports, with the same treatment of the 0
            ' and -1 values.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_Query = ls_Query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_Query = ls_Query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID <> 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        Else
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                        End If
                    ' Both ids 0 falls to the Else branch and produces "tID =0 AND empID=0".
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            ls_Query = ls_Query
                        Else
                            If wl_Title_empID = 0 Then
                                ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                            Else
                                ls_Query = ls_Query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                                ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If

                        End If

                End Select
            Else
                If wl_Title_empID > 0 Then
                    ls_Query = ls_Query & " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' The scoped text becomes the builder's base before the date condition on fupDate is
            ' added.
            lc_ClsCondition.BaseQuery = ls_Query

            ' fupDate is passed without a table prefix. The date therefore filters on when the
            ' follow-up happened, not on the enquiry date used by the product reports.
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    lc_ClsCondition.Add("fupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                End If

                If (dtpFromDate.Checked = True And dtpToDate.Checked = True) Then
                    ' Between uses the date parts only, so a range from a day to the same day
                    ' covers that whole day as far as the builder's Between allows.
                    lc_ClsCondition.Add("fupDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                                     dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If
                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    lc_ClsCondition.Add("fupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, _
                                         dtpToDate.Value, Nothing, True)
                End If
            End If

            ls_Query = lc_ClsCondition.GetQuery
            ' Counts are grouped and sorted by type name. Follow-ups whose type id matches no
            ' usrChild row form a single NULL-named group.
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Return ls_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Returns SQL that counts enquiries per status name, which is looked up in sysChild. The base
    ''' query already contains a WHERE, so every scope clause here is joined with AND.
    ''' </summary>
    Private Function wf_Query_1201() As String
        Me.Cursor = Cursors.WaitCursor
        Dim lc_ClsCondition As New ClsConditionBuilder
        Dim ls_Query As String
        Try
            ' The 0 is concatenated into the text, giving "WHERE sysChild.syscID > 0". Enquiries
            ' whose status matches no sysChild row have a NULL syscID and are excluded, even
            ' though the join is a LEFT JOIN.
            ls_Query = "SELECT sysChild.syscName AS [Status]," & _
                       "Count(Enquiry.enqID) AS [Count], " & _
                       "0.01 AS [%] " & _
                       "FROM Enquiry " & _
                       "LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " & _
                       " WHERE sysChild.syscID > " & 0
            ' The branch choices are the same as in the product reports. Each clause starts with
            ' AND because the base already has a WHERE.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_Query = ls_Query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_Query = ls_Query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID <> 0 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        Else
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        End If
                    ' Exactly one id being 0 selects a single filter. Otherwise both ids are
                    ' applied.
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' Both ids at -1 leave only the status condition in place.
                    Case "Organization"
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            ls_Query = ls_Query
                        Else
                            If wl_Title_empID = 0 Then
                                ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                            Else
                                ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                                ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If

                        End If

                End Select
            Else
                ' Outside edition 5, a positive employee id narrows the counts, and anything else
                ' counts all employees.
                If wl_Title_empID > 0 Then
                    ls_Query = ls_Query & " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' The scoped text becomes the builder's base, and the date condition on enqStatusDate
            ' is added next.
            lc_ClsCondition.BaseQuery = ls_Query

            ' The date filter applies to when the status was set, not to when the enquiry was
            ' made.
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    lc_ClsCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                End If

                If (dtpFromDate.Checked = True And dtpToDate.Checked = True) Then
                    lc_ClsCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                                     dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If
                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    lc_ClsCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, _
                                         dtpToDate.Value, Nothing, True)
                End If
            End If

            ls_Query = lc_ClsCondition.GetQuery
            ' Each status name gives one row with its enquiry count.
            ls_Query = ls_Query & " GROUP BY sysChild.syscName order by sysChild.syscName"
            Return ls_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Returns SQL that counts won enquiries per reason name, which is looked up in usrChild
    ''' through enqReason_usrcID. The base query already holds the Won status condition, so the
    ''' scope clauses are joined with AND.
    ''' </summary>
    Private Function wf_Query_1202() As String
        Me.Cursor = Cursors.WaitCursor
        Dim lc_ClsCondition As New ClsConditionBuilder
        Dim ls_Query As String
        Try
            ' The eSysChild.Won value is written straight into the SQL text, so only enquiries
            ' with exactly that status are counted.
            ls_Query = "SELECT usrChild.usrcName AS [Reason]," & _
                       "Count(Enquiry.enqID) AS [Count], " & _
                       "0.01 AS [%] " & _
                       "FROM Enquiry " & _
                       "LEFT JOIN usrChild ON " & _
                       "Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                       " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Won
            ' The scope is applied as in the other reports, but each clause is added with AND
            ' after the Won condition.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_Query = ls_Query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_Query = ls_Query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID <> 0 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        Else
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        End If
                    ' Both ids being non-zero, or both being 0, filters on both ids.
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' Both ids at -1 keep only the Won condition, so every won enquiry is counted.
                    Case "Organization"
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            ls_Query = ls_Query
                        Else
                            If wl_Title_empID = 0 Then
                                ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                            Else
                                ls_Query = ls_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                                ls_Query = ls_Query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If

                        End If

                End Select
            Else
                If wl_Title_empID > 0 Then
                    ls_Query = ls_Query & " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' The scoped text becomes the builder's base. The date filter uses enqStatusDate, the
            ' date the status was recorded, and not the enquiry date.
            lc_ClsCondition.BaseQuery = ls_Query
            ' When a picker is disabled, or neither picker is checked, won enquiries from every
            ' date are counted.
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    lc_ClsCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                End If

                If (dtpFromDate.Checked = True And dtpToDate.Checked = True) Then
                    lc_ClsCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, _
                                     dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If
                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    lc_ClsCondition.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, _
                                         dtpToDate.Value, Nothing, True)
                End If
            End If
            ls_Query = lc_ClsCondition.GetQuery
            ' Won enquiries whose reason id matches no usrChild row are counted together under a
            ' NULL reason.
            ls_Query = ls_Query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"
            Return ls_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

End Class
