' Builds SQL text for three lead reports: open leads whose next follow-up is today, later or not
' set; open leads with no next follow-up date; and lead attachments, optionally limited by
' attachment date. Each function first turns lg_Edition, CallingFrm and the form's title employee
' and team ids into a scope fragment, ls_extra, and appends it to a fixed SELECT. It then hands
' that text to a ClsConditionBuilder as BaseQuery, reads it back with GetQuery, and appends
' further conditions and an ORDER BY. The functions only return query text and never run it. On an
' exception each one shows a message box and returns Nothing.
Imports SalesTracker.ClsReportWriter
Imports SalesTracker.ClsFieldParser

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the query for leads with status id 0 and an assigned employee (empID above 0) whose
    ''' next follow-up date is today, later or not set, earliest follow-up first. Every scope
    ''' fragment starts with AND because it is appended after the fixed WHERE clause.
    ''' </summary>
    Private Function wf_Query_1202() As String
        Me.Cursor = Cursors.WaitCursor
        Dim ls_extra As String = ""
        Dim lo_query As Object = New ClsConditionBuilder
        Dim ls_query As Object = String.Empty

        Dim lo_ExtraCriteria As New ClsConditionBuilder
        Dim ll_ReturnValue As String
        Try
            ' Edition 5 picks the scope from CallingFrm, and any other edition filters by employee
            ' only. A CallingFrm value that matches none of the five cases leaves ls_extra empty,
            ' so the report then covers every assigned employee.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_extra = " AND Enquiry.empID =" & wl_Title_empID
                        ' A team id of -1 adds no team filter. For example, employee 4 with team
                        ' -1 gives " AND Enquiry.empID =4", and with team 2 it also appends " AND
                        ' Enquiry.tID =2".
                        If wl_Title_TeamID <> -1 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_extra = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        ' An employee id of 0 means the whole team. Team 3 with employee 0 gives "
                        ' AND Enquiry.tID =3", and team 3 with employee 8 adds " AND
                        ' Enquiry.empID=8" after that.
                        If wl_Title_empID = 0 Then
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Adhoc"
                        ' Zero marks an id as unset, and every other combination falls into the
                        ' Else branch. For example, with both ids at 0 the Else branch still
                        ' yields " AND Enquiry.tID =0 AND Enquiry.empID=0".
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        ' Both ids at -1 remove the scope filter. A team of 0 or more narrows by
                        ' team, and also by employee when the employee id is above 0. Combinations
                        ' such as team -1 with employee 5 match no branch, so ls_extra stays
                        ' empty.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_extra = ""

                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select

            Else
                ' Outside edition 5, an employee id of 0 or below adds no filter, and the team id
                ' is ignored.
                If wl_Title_empID > 0 Then
                    ls_extra = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' The nine opening parentheses close after the first nine joins, with the Team join
            ' left outside them, so adding a join means adjusting that count. All joins are LEFT,
            ' so a lead whose lookup id has no match keeps its row with a null name.
            ' FormatTimeField and FormatDateField return expression text that is spliced into the
            ' select list ahead of its alias.
            ls_query = "SELECT Enquiry.enqID AS [Lead No], " & _
             "Enquiry.enqDate AS [Lead Date],  " & _
             ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
             " Customer.cusName AS [Customer]," & _
             "Enquiry.enqName AS [Name],  " & _
             "Enquiry.enqContactPerson AS [Contact Person], " & _
             "Enquiry.enqAddress AS [Address], " & _
             "Enquiry.enqTelephone as [Telephone No], " & _
             "Enquiry.enqMoblie AS [Mobile No],  " & _
             "Enquiry.enqEmail AS [Email], " & _
             "Enquiry.enqWebsite AS [Website], " & _
             "CustomerType.usrcName AS [Customer Type], " & _
             "Region.usrcName AS [Region],  " & _
             " Source.usrcName AS [Source]," & _
             "EnquiryType.usrcName AS [Lead Type], " & _
             "Priority.usrcName AS [Priority], " & _
             "Stage.usrcName as [Lead Stage]," & _
             "Enquiry.enqRefferredBy AS [Refferred By], " & _
             "Enquiry.enqAmount AS [Amount], " & _
             "Enquiry.enqNextFupRemarks AS [Last Follow Up Notes], " & _
             "Enquiry.enqNextFupDate AS [Next Follow Up Date],  " & _
             ClsFieldParser.FormatTimeField("enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Follow Up Time], " & _
             ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & " AS [Remind On], " & _
             " Enquiry.enqRemarks AS [Notes], " & _
             "Enquiry.enqClosureDate AS [Tentative Closure], " & _
             "T1.tName AS [Team], " & _
             "Employee.empName AS [Followed By] " & _
             " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID)  " & _
             "LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID)  " & _
             "LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID)  " & _
             "LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID)  " & _
             "LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)  " & _
             "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)  " & _
             "LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID)  " & _
             "LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
             "LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
             "LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID  " & _
             "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.empID >0 " & ls_extra
            ' Because lo_query is typed Object, BaseQuery and GetQuery are bound at run time, and
            ' a misspelt member fails only when this line runs. No conditions are added to
            ' lo_query, so GetQuery works from the base query alone.
            lo_query.BaseQuery = ls_query
            ls_query = lo_query.GetQuery
            Dim ls_FollowUpDate As String

            ' A second builder holds only the follow-up date condition. Now.Date drops the time of
            ' day, so a follow-up dated today passes the comparison. No BaseQuery is set on this
            ' builder, and its GetQuery result is used as a bare condition.
            lo_ExtraCriteria.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            ls_FollowUpDate = lo_ExtraCriteria.GetQuery
            ' The parentheses keep the OR local. Leads with no follow-up date are still included,
            ' but the status, employee and scope filters before it still apply.
            ls_FollowUpDate = " AND (" & ls_FollowUpDate & " Or Enquiry.enqNextFupDate Is Null) "
            ' The ORDER BY must follow every condition, so it is appended last.
            ls_query = ls_query & ls_FollowUpDate & " ORDER BY Enquiry.enqNextFupDate ASC"
            ll_ReturnValue = ls_query
            Return ll_ReturnValue
        Catch ex As Exception
            ' After a caught exception the message is shown, the cursor is set back, and Nothing
            ' is returned because ll_ReturnValue was never assigned.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
        Return ll_ReturnValue
    End Function

    ''' <summary>
    ''' Returns the query for leads with status id 0 and an assigned employee whose next follow-up
    ''' date is not set. The scope branches mirror wf_Query_1202, and each fragment again starts
    ''' with AND because the fixed WHERE clause already exists.
    ''' </summary>
    Private Function wf_Query_1203() As String
        Me.Cursor = Cursors.WaitCursor
        Dim ls_extra As String = ""
        Dim lo_query As Object = New ClsConditionBuilder
        Dim ls_query As Object = String.Empty

        Dim lo_ExtraCriteria As New ClsConditionBuilder
        Dim ll_ReturnValue As String
        Try

            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_extra = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_extra = " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ' Here the no-scope case sets a single space rather than an empty
                            ' string. Either value leaves the WHERE clause unchanged.
                            ls_extra = " "

                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_extra = " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If
                End Select

            Else
                If wl_Title_empID > 0 Then
                    ls_extra = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' Unlike wf_Query_1202, the null follow-up test sits in the fixed WHERE clause. The
            ' follow-up notes, next follow-up date and time, and reminder columns are left out of
            ' the select list.
            ls_query = "SELECT Enquiry.enqID AS [Lead No], " & _
            "Enquiry.enqDate AS [Lead Date],  " & _
            ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
            " Customer.cusName AS [Customer]," & _
            "Enquiry.enqName AS [Name],  " & _
            "Enquiry.enqContactPerson AS [Contact Person], " & _
            "Enquiry.enqAddress AS [Address], " & _
            "Enquiry.enqTelephone as [Telephone No], " & _
            "Enquiry.enqMoblie AS [Mobile No],  " & _
            "Enquiry.enqEmail AS [Email], " & _
            "Enquiry.enqWebsite AS [Website], " & _
            "CustomerType.usrcName AS [Customer Type], " & _
            "Region.usrcName AS [Region], " & _
            " Source.usrcName AS [Source], " & _
            "EnquiryType.usrcName AS [Lead Type], " & _
            "Priority.usrcName AS [Priority], " & _
            "Stage.usrcName as [Lead Stage], " & _
            "Enquiry.enqRefferredBy AS [Refferred By], " & _
            "Enquiry.enqAmount AS [Amount], " & _
            " Enquiry.enqRemarks AS [Notes], " & _
            " Enquiry.enqClosureDate AS [Tentative Closure]," & _
            "T1.tName AS [Team], " & _
            "Employee.empName AS [Followed By] " & _
            "FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
            " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
            " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
            " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
            " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
            " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
            " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
            " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
            "LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
            "LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID  " & _
            "WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.enqNextFupDate Is Null AND Enquiry.empID >0 " & ls_extra
            lo_query.BaseQuery = ls_query
            ' GetQuery returns the full query here, so only the ORDER BY is appended.
            ls_query = lo_query.GetQuery
            ls_query = ls_query & " ORDER BY Enquiry.enqNextFupDate ASC"
            ll_ReturnValue = ls_query
            Return ll_ReturnValue
        Catch ex As Exception
            ' As in wf_Query_1202, a failure shows the message and falls through to return
            ' Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
        Return ll_ReturnValue
    End Function

    ''' <summary>
    ''' Returns the query listing lead attachments with the lead name, document type, team and the
    ''' lead's employee, optionally limited by attachment date, highest lead number first. The base
    ''' query has no WHERE clause, so each scope fragment here starts with WHERE instead of AND.
    ''' </summary>
    Private Function wf_Query_1204() As String
        Me.Cursor = Cursors.WaitCursor
        Dim ls_extra As String = ""
        Dim lo_query As Object = New ClsConditionBuilder
        Dim ls_query As Object = String.Empty

        Dim lo_ExtraCriteria As New ClsConditionBuilder
        Dim ll_ReturnValue As String
        Try

            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ' For example, employee 4 with team 2 gives " WHERE Enquiry.empID =4 AND
                        ' Enquiry.tID =2".
                        ls_extra = " WHERE Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        ls_extra = " WHERE Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            ls_extra = ls_extra & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_extra = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_extra = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            ' With ls_extra still empty, the concatenation simply yields the WHERE
                            ' fragment. If both ids are 0, the Else branch filters on team 0 and
                            ' employee 0.
                            ls_extra = ls_extra & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            ls_extra = ls_extra & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_extra = ls_extra & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ' With ls_extra empty, the base query ends at the Team join and
                            ' carries no scope filter.
                            ls_extra = ""

                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_extra = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_extra = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            ls_extra = ls_extra & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select

            Else
                If wl_Title_empID > 0 Then
                    ls_extra = " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            ' EnquiryAttachment drives the joins, so an attachment whose lead is missing still
            ' yields a row with null lead, team and employee fields. Any scope fragment that tests
            ' Enquiry columns excludes such rows, because a null never equals an id.
            ls_query = "SELECT EnquiryAttachment.enqID AS [Lead No]," & _
            "enqName AS [Customer]," & _
            " EnquiryAttachment.eaFileName AS [File Name], " & _
            " EnquiryAttachment.eaDate As [Date]," & _
            " usrChild.usrcName As [Document Type], EnquiryAttachment.eaRemarks AS [Notes],T1.tName AS [Team], emp.empName AS [Attached By] " & _
                " FROM (((EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID)  " & _
                "LEFT JOIN Employee AS emp ON Enquiry.empID=emp.empID)  LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & ls_extra
            ' Date conditions are added to lo_query after BaseQuery is set and before GetQuery, so
            ' they become part of the returned text.
            lo_query.BaseQuery = ls_query
            ' The checked states of the two pickers give three cases: only the from date adds
            ' eaDate >= from, both add an inclusive from-to range, and only the to date adds
            ' eaDate <= to. With neither checked, no date condition is added.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lo_query.Add("eaDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                lo_query.Add("eaDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                lo_query.Add("eaDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lo_query.Add("eaDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            ls_query = lo_query.GetQuery
            ' The order clause is appended after GetQuery so that any conditions the builder
            ' placed stay ahead of it. Descending enqID puts the highest lead number first.
            ls_query = ls_query & " order by EnquiryAttachment.enqID desc"
            ll_ReturnValue = ls_query
            Return ll_ReturnValue
        Catch ex As Exception
            ' On failure the message is shown, and the function then returns Nothing after the
            ' cursor is set back.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
        Return ll_ReturnValue
    End Function
End Class
