' Builds the SQL text for three reports: lead product lines, leads with no assigned employee, and
' follow-ups. Each query function starts from a fixed SELECT with its lookup joins and returns the
' finished string to its caller. The product and follow-up queries first build a scope WHERE
' clause from the shared fields lg_Edition, CallingFrm, wl_Title_empID and wl_Title_TeamID. They
' then hand the query to a ClsConditionBuilder, which adds date bounds from the
' dtpFromDate/dtpToDate pickers before the ORDER BY is appended. The unassigned-lead query reads
' none of that form state.
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form
#Region "Reports"
    ''' <summary>
    ''' Returns the lead-products report query, one row per EnquiryProduct line, scoped by the
    ''' caller's employee/team selection and by the date pickers applied to enqDate; on an exception
    ''' it shows the message and falls off the end, so the String result is Nothing.
    ''' </summary>
    Private Function wf_Query_1103() As String
        Me.Cursor = Cursors.WaitCursor
        Dim strWhereClause As String = ""
        Dim objConditions = New ClsConditionBuilder
        Dim strQuery As Object = String.Empty
        Try
            ' Only edition 5 scopes by CallingFrm with team and employee; every other edition
            ' filters by employee alone, and only when one is chosen.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    ' In both "My" and "Coordinator", -1 for the team means no team restriction,
                    ' e.g. empID 7 with team -1 gives " WHERE Enquiry.empID =7" and team 3 adds "
                    ' AND Enquiry.tID =3".
                    Case "My"
                        strWhereClause = " WHERE Enquiry.empID =" & wl_Title_empID
                        If Not wl_Title_TeamID = -1 Then strWhereClause = strWhereClause & " AND Enquiry.tID =" & wl_Title_TeamID
                    Case "Coordinator"
                        strWhereClause = " WHERE Enquiry.empID =" & wl_Title_empID
                        If Not wl_Title_TeamID = -1 Then strWhereClause = strWhereClause & " AND Enquiry.tID =" & wl_Title_TeamID

                    Case "Team"
                        ' An employee ID of 0 here means the whole team, so only the tID test is
                        ' emitted.
                        If wl_Title_empID = 0 Then
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strWhereClause = strWhereClause & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' Precedence makes "Not a = 0 And b = 0" read as (a <> 0) And (b = 0); empID 5
                    ' with team 0 gives " WHERE Enquiry.empID=5", team 4 with empID 0 gives "
                    ' WHERE Enquiry.tID =4".
                    Case "Adhoc"
                        If Not wl_Title_empID = 0 And wl_Title_TeamID = 0 Then
                            strWhereClause = strWhereClause & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf Not wl_Title_TeamID = 0 And wl_Title_empID = 0 Then
                            strWhereClause = strWhereClause & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            strWhereClause = strWhereClause & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strWhereClause = strWhereClause & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        ' Both -1 means the whole organisation with no WHERE; a team of -1 with an
                        ' employee of 0 or more matches no branch, leaving the clause empty as
                        ' well.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            strWhereClause = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strWhereClause = strWhereClause & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                ' Zero or negative employee IDs leave the query unfiltered; the trailing space
                ' keeps the clause separate from whatever follows.
                If wl_Title_empID > 0 Then
                    strWhereClause = " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' RIGHT JOIN from Enquiry to EnquiryProduct keeps every product line, including lines
            ' with no matching lead, whose lead columns come back null unless the scope WHERE
            ' excludes them. usrChild is joined once per alias so each lookup ID resolves to its
            ' own name, and the nested parentheses pair the joins the way Access SQL needs when
            ' more than two tables are joined.
            strQuery = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Date], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], Product.prodName AS [Product Name], Product.Prodcode as [Product Code], Brand.bndName AS [Brand], EnquiryProduct.epModel AS [Model]," & _
                        "EnquiryProduct.epDescription as [Description], " & _
                        " EnquiryProduct.epRate AS Rate, EnquiryProduct.epQuantity AS [Quantity], " & _
                        "EnquiryProduct.epAmount AS Amount, Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], " & _
                        "cusType.usrcName AS [Customer Type],Region.usrcName AS Region,Source.usrcName AS [Source], " & _
                        " leadtype.usrcName AS [Lead Type],Priority.usrcName AS [Priority],leadstage.usrcName AS [Lead Stage], " & _
                        " T1.tName AS [Team],Emp.empName AS [Assigned To] " & _
                        " FROM (((((((((((Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) " & _
                        " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID) " & _
                        " LEFT JOIN Brand ON EnquiryProduct.bndID = Brand.bndID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        "LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID)" & _
                        " LEFT JOIN usrChild AS leadtype ON Enquiry.enqType_usrcID = leadtype.usrcID)" & _
                        " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                        " LEFT JOIN usrChild AS leadstage ON Enquiry.enqStage_usrcID = leadstage.usrcID)" & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN Employee AS Emp ON Enquiry.empID = Emp.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & strWhereClause

            ' The scope WHERE is already part of the text here, so the builder receives it as the
            ' base and adds the date conditions on top of it.
            objConditions.BaseQuery = strQuery
            With dtpFromDate
                ' The three checks together cover each checked/unchecked pair: From only gives
                ' enqDate >= From, both give a closed range, To only gives enqDate <= To, and
                ' neither adds no date condition.
                If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then

                    objConditions.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)

                End If
            End With
            If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                With dtpFromDate
                    objConditions.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                End With
                With dtpToDate
                    objConditions.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End With
            End If
            If Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                With dtpToDate
                    objConditions.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End With
            End If
            ' The final text comes from the builder, so the ORDER BY must be appended after
            ' GetQuery and not to the base query.
            strQuery = objConditions.GetQuery()
            strQuery &= " ORDER BY Enquiry.enqID ASC"
            Return strQuery
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Returns a query for leads whose empID is 0, meaning leads with no assigned employee. Scope
    ''' fields and date pickers are not read, so the result is the same on every call; on an
    ''' exception it returns the empty string it started with.
    ''' </summary>
    Private Function wf_Query_1104() As String
        Me.Cursor = Cursors.WaitCursor
        Dim strWhereClause As String = ""
        Dim objConditions = New ClsConditionBuilder
        Dim strQuery As Object = String.Empty
        Try
            ' Time and date columns go through ClsFieldParser so the lead and next follow-up times
            ' read as hh:mm and Remind On as ddMMyyyy with "-" separators. Closure comes from
            ' sysChild, while the other lookups come from usrChild aliases. The hard-coded "WHERE
            ' Enquiry.empID = 0" is the report's only filter.
            strQuery = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date],  " & _
                       ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address]," & _
                        " Enquiry.enqTelephone as [Telephone No], Enquiry.enqMoblie AS [Mobile No], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " & _
                        "CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], " & _
                        " EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority], " & _
                        "EnquiryStage.usrcName AS [Lead Stage], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date],  " & _
                        ClsFieldParser.FormatTimeField("enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        " AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes],  " & _
                        ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & _
                        " AS [Remind On], " & _
                        " Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To] " & _
                        "FROM ((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS EnquiryStage " & _
                        "ON Enquiry.enqStage_usrcID = EnquiryStage.usrcID) " & _
                        " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID WHERE Enquiry.empID = 0 "

            ' The ORDER BY goes straight onto the string because this query bypasses
            ' ClsConditionBuilder.
            strQuery = strQuery & " Order by EnqID ASC"

            Return strQuery
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
        Return strQuery
    End Function

    ''' <summary>
    ''' Returns the follow-up list query, one row per Followup record. It uses the same scope rules
    ''' as the lead-products query, but the date pickers bound fupDate rather than the lead date. On
    ''' an exception it shows the message and the String result is Nothing.
    ''' </summary>
    Private Function wf_Query_1201() As String
        Me.Cursor = Cursors.WaitCursor
        Dim strWhereClause As String = ""
        Dim objConditions = New ClsConditionBuilder
        Dim strQuery As Object = String.Empty
        Try
            ' This scope block matches the one in the lead-products query, so any change to the
            ' CallingFrm rules has to be made in both places.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        strWhereClause = " WHERE Enquiry.empID =" & wl_Title_empID
                        If Not wl_Title_TeamID = -1 Then strWhereClause = strWhereClause & " AND Enquiry.tID =" & wl_Title_TeamID
                    Case "Coordinator"
                        strWhereClause = " WHERE Enquiry.empID =" & wl_Title_empID
                        If Not wl_Title_TeamID = -1 Then strWhereClause = strWhereClause & " AND Enquiry.tID =" & wl_Title_TeamID
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strWhereClause = strWhereClause & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Adhoc"
                        If Not wl_Title_empID = 0 And wl_Title_TeamID = 0 Then
                            strWhereClause = strWhereClause & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf Not wl_Title_TeamID = 0 And wl_Title_empID = 0 Then
                            strWhereClause = strWhereClause & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            strWhereClause = strWhereClause & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strWhereClause = strWhereClause & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            strWhereClause = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            strWhereClause = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            strWhereClause = strWhereClause & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                If wl_Title_empID > 0 Then
                    strWhereClause = " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' Followup drives the LEFT JOINs, so follow-ups whose lead is missing still appear
            ' with null lead columns. "Followed By" and Team come from the lead's empID and tID,
            ' not from any employee stored on the follow-up. "Follow Up History" shows
            ' fupNextRemarks.
            strQuery = "SELECT  Followup.fupDate AS [Follow Up Date],  " & _
                        ClsFieldParser.FormatTimeField("fupTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        " AS [Follow Up Time], " & _
                        " FollowupType.usrcName AS [Follow Up Type], Followup.fupRemarks AS [Follow Up Notes], " & _
                        "Customer.cusName AS [Customer], Enquiry.enqName AS [Name]," & _
                        " Enquiry.enqContactPerson AS [Contact Person], " & _
                        " Enquiry.enqAddress AS [Address], Enquiry.enqTelephone AS [Telephone No], " & _
                        "Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], " & _
                        "Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type]," & _
                        " Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type]," & _
                        " Priority.usrcName AS [Priority], " & _
                        " Stage.usrcName AS [Lead Stage], Enquiry.enqRefferredBy AS [Refferred By], " & _
                        " Followup.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date],  " & _
                        ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        " AS [Lead Time], " & _
                        " Followup.fupNextDate AS [Next Follow Up Date],  " & _
                        ClsFieldParser.FormatTimeField("fupNextTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                        " AS [Next Follow Up Time], " & _
                        " Followup.fupNextRemarks AS [Follow Up History], " & _
                        ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & _
                        " AS [Remind On], " & _
                        " T1.tName AS [Team],Employee.empName AS [Followed By] " & _
                        " FROM ((((((((((Followup LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                        " LEFT JOIN Employee ON Employee.empID = Enquiry.empID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID)" & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN usrChild AS FollowupType ON Followup.fupType_usrcID = FollowupType.usrcID)" & _
                        " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & strWhereClause

            ' The scope WHERE filters on Enquiry columns, so when a scope applies, orphaned
            ' follow-ups with a null lead drop out before the date bounds are added.
            objConditions.BaseQuery = strQuery
            With dtpFromDate
                If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then

                    ' Bounds use fupDate, so the range selects when the follow-up happened
                    ' regardless of the lead's own date.
                    objConditions.Add("fupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)

                End If
            End With
            If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                With dtpFromDate
                    objConditions.Add("fupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                End With
                With dtpToDate
                    objConditions.Add("fupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End With
            End If
            If Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                With dtpToDate
                    objConditions.Add("fupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End With
            End If

            strQuery = objConditions.GetQuery()
            ' Sorting by the lead number keeps each lead's follow-ups together, but their order
            ' within a lead is not fixed by this clause.
            strQuery &= " ORDER BY Followup.enqID ASC"
            Return strQuery
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

#End Region


End Class
