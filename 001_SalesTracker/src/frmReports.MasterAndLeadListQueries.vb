' Supplies the SQL text for several master-list and lead reports on this form, one private
' function per report. Each function switches the form to the wait cursor and returns a SELECT
' string with display-ready bracketed column aliases; none of them runs the query itself. The two
' lead queries share one column list and join chain over Enquiry. They read form state set
' elsewhere: lg_Edition, CallingFrm, wl_Title_empID and wl_Title_TeamID choose a team or employee
' filter, and wf_Query_1101 also reads the dtpFromDate and dtpToDate check boxes. If building a
' string throws, the error is shown in a message box and the function returns Nothing, so callers
' have to handle that result.
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form


#Region "Reports"

    ''' <summary>
    ''' Lists each team-employee link with the team and employee names. Both joins are LEFT JOINs
    ''' from TeamEmployee, so a link whose team or employee row is missing still appears with an
    ''' empty name. There is no ORDER BY, so row order is not fixed.
    ''' </summary>
    Private Function wf_Query_100602() As String

        Me.Cursor = Cursors.WaitCursor
        Try
            Return "SELECT Team.tName AS [Team],Employee.empName AS [Employee]" _
                    & " FROM (TeamEmployee LEFT JOIN Team ON Team.tID = TeamEmployee.tID)" _
                    & " LEFT JOIN Employee ON Employee.empID = TeamEmployee.empID"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Reached only when the Try block throws, after the message box; the function then ends
        ' without a Return and yields Nothing.
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Brand master list with its contact details and active flag, sorted by brand name.
    ''' </summary>
    Private Function wf_Query_1008() As String
        Me.Cursor = Cursors.WaitCursor
        Try
            Return " SELECT bndName AS [Name], bndContactPerson AS [Contact Person]," _
                        & "bndAddress AS Address,  bndTelephone AS [Telephone No]," _
                        & "bndMobileNo AS [Mobile No],bndFaxNo As [Fax No], bndEmail AS [Email]," _
                        & " bndWebsite AS Website,bndNotes As Notes,bndIsActive AS IsActive" _
                        & " FROM Brand ORDER BY bndName "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Terms header list giving each term name with its active flag, in no guaranteed order because
    ''' there is no ORDER BY.
    ''' </summary>
    Private Function wf_Query_100701() As String

        Me.Cursor = Cursors.WaitCursor
        Try
            Return " SELECT tcName AS [Name], tcIsActive AS [IsActive] From Terms "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' One row per TermsDetails entry with the name of its Terms header. The LEFT JOIN starts from
    ''' the detail table, so a detail whose tcID has no header still appears with an empty Name.
    ''' </summary>
    Private Function wf_Query_100702() As String

        Me.Cursor = Cursors.WaitCursor
        Try
            Return " SELECT tcName AS [Name], tdTerm AS [Terms]" _
                     & " FROM TermsDetails LEFT JOIN Terms ON Terms.tcID=TermsDetails.tcID "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Full lead register with every Enquiry column shown in the lead grid. It is narrowed by a
    ''' team/employee filter and an optional lead-date range, and ordered by lead number.
    ''' </summary>
    Private Function wf_Query_1101() As String

        Me.Cursor = Cursors.WaitCursor
        Dim lv_str As String
        Dim loadquery As String = ""
        ' Declared As Object, so BaseQuery, Add and GetQuery are resolved late, at run time. A
        ' misspelt member fails only when its line runs, and that failure is then caught below.
        Dim me_objQry As Object = New ClsConditionBuilder()
        Dim strPartialQuery As Object = String.Empty
        Try
            ' Edition 5 picks the filter by CallingFrm. Any other edition filters only by
            ' employee, and only when wl_Title_empID is positive. A CallingFrm value that matches
            ' no Case leaves loadquery empty, so every lead is listed.
            If lg_Edition = 5 Then

                Select Case CallingFrm
                    Case "My"

                        ' The employee is always filtered, and a team ID of -1 means no team
                        ' restriction; for example, empID 7 with TeamID -1 gives " WHERE
                        ' Enquiry.empID =7".
                        loadquery = " WHERE Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            loadquery &= " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"

                        ' Same filter as the My case; the trailing space added after the team ID
                        ' does not change the SQL.
                        loadquery = " WHERE Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            loadquery &= " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        End If

                    Case "Team"

                        ' In the team view, empID 0 means the whole team, so TeamID 3 gives "
                        ' WHERE Enquiry.tID =3". Any other empID also restricts the rows to that
                        ' employee within the team.
                        If wl_Title_empID = 0 Then
                            loadquery = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            loadquery = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            loadquery = loadquery & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Adhoc"

                        ' loadquery is still empty here, so &= acts as a plain assignment. When
                        ' exactly one ID is non-zero, only that ID is filtered. When both are
                        ' non-zero or both are zero, the Else branch filters on both; for example,
                        ' 0 and 0 give " WHERE Enquiry.tID =0 AND Enquiry.empID=0".
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            loadquery &= " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            loadquery &= " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            loadquery &= " WHERE Enquiry.tID =" & wl_Title_TeamID
                            loadquery = loadquery & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"

                        ' Both IDs at -1 means the whole organisation with no filter. TeamID 3
                        ' with empID 0 filters the team, and TeamID 3 with empID 7 filters both.
                        ' Combinations not covered, such as TeamID -1 with empID 7, also leave
                        ' loadquery empty.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            loadquery = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            loadquery = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            loadquery = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            loadquery = loadquery & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                End Select
            Else
                ' The spaces around the ID are harmless; with an empID of 0 or below, the query
                ' stays unfiltered.
                If wl_Title_empID > 0 Then
                    loadquery = " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' loadquery is appended straight after the last join, so it has to start with WHERE or
            ' be empty. The FROM clause opens nine parentheses and each join but the last closes
            ' one, so adding a join needs one more opening parenthesis. usrChild is joined six
            ' times under different aliases, once per lookup column on Enquiry. Every join is a
            ' LEFT JOIN, so a lead with an unset lookup still appears with an empty value. The
            ' ClsFieldParser calls return expression text that is spliced into the column list
            ' ahead of its alias.
            strPartialQuery = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " _
                              & " " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " _
                              & " Customer.cusName AS [Customer]," _
                              & "Enquiry.enqName AS [Name], " _
                              & " Enquiry.enqContactPerson AS [Contact Person], " _
                              & "Enquiry.enqAddress AS [Address], " _
                              & "Enquiry.enqTelephone as [Telephone No], " _
                              & "Enquiry.enqMoblie AS [Mobile No], " _
                              & " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " _
                              & "CustomerType.usrcName AS [Customer Type], " _
                              & "Region.usrcName AS [Region], " _
                              & " Source.usrcName AS [Source], " _
                              & "EnquiryType.usrcName AS [Lead Type], " _
                              & "Priority.usrcName AS [Priority], " _
                              & "Stage.usrcName AS [Lead Stage], " _
                              & " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], " _
                              & "Enquiry.enqAmount AS [Amount], " _
                              & " Enquiry.enqNextFupDate AS [Next Follow Up Date],  " _
                              & " " & ClsFieldParser.FormatTimeField("enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Follow Up Time], " _
                              & " Enquiry.enqNextFupRemarks AS [Last Follow Up Notes], " _
                              & " " & ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & " AS [Remind On], " _
                              & " Status.syscName AS [Closure], " _
                              & "Enquiry.enqRemarks AS [Notes], " _
                              & " Enquiry.enqClosureDate AS [Tentative Closure], " _
                              & "T1.tName AS [Team], " _
                              & "Employee.empName AS [Assigned To]" _
                              & " FROM (((((((((Enquiry LEFT JOIN Employee ON " _
                              & "Enquiry.empID = Employee.empID) " _
                              & " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " _
                              & " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " _
                              & " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " _
                              & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                              & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                              & " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " _
                              & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID)" _
                              & " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID)" _
                              & " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & loadquery

            ' The builder receives the query with its team/employee WHERE already in place; how
            ' GetQuery joins the date conditions onto it is decided inside ClsConditionBuilder.
            me_objQry.BaseQuery = strPartialQuery
            ' The three checks cover each date-picker combination. From only adds enqDate >= From,
            ' both add a closed range, and To only adds enqDate <= To. With neither checked, no
            ' date condition is added.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                me_objQry.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                me_objQry.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                me_objQry.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                me_objQry.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            strPartialQuery = me_objQry.GetQuery()

            ' Appended after GetQuery so that the sort clause stays at the end of the finished
            ' string.
            strPartialQuery = strPartialQuery & " Order by EnqID ASC"
            lv_str = strPartialQuery

            Return lv_str

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Open-leads variant of wf_Query_1101, with the same columns and joins but limited to rows
    ''' whose enqStatus_syscID is 0. It applies the same team/employee rules but no date range.
    ''' </summary>
    Private Function wf_Query_1102() As String

        Me.Cursor = Cursors.WaitCursor
        Dim lv_str As String
        Dim loadquery As String = ""
        Dim me_objQry As Object = New ClsConditionBuilder()
        Dim strPartialQuery As Object = String.Empty
        Try
            If lg_Edition = 5 Then

                Select Case CallingFrm
                    Case "My"

                        ' The base query already ends in a WHERE on the status column, so every
                        ' filter fragment here starts with AND. The branch rules match
                        ' wf_Query_1101; for example, empID 7 with TeamID -1 gives " AND
                        ' Enquiry.empID =7".
                        loadquery = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            loadquery &= " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"

                        loadquery = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            loadquery &= " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        End If

                    Case "Team"

                        If wl_Title_empID = 0 Then
                            loadquery = " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            loadquery = " AND Enquiry.tID =" & wl_Title_TeamID
                            loadquery = loadquery & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Adhoc"

                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            loadquery &= " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            loadquery &= " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            loadquery &= " AND Enquiry.tID =" & wl_Title_TeamID
                            loadquery = loadquery & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"

                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            loadquery = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then

                            loadquery = " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            loadquery = " AND Enquiry.tID =" & wl_Title_TeamID
                            loadquery = loadquery & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                End Select
            Else
                If wl_Title_empID > 0 Then
                    loadquery = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' Same columns and join chain as wf_Query_1101. The fixed WHERE on enqStatus_syscID =
            ' 0 comes before loadquery, so an empty loadquery still leaves a valid status-only
            ' filter.
            strPartialQuery = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " _
                              & " " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " _
                              & " Customer.cusName AS [Customer], " _
                              & "Enquiry.enqName AS [Name], " _
                              & " Enquiry.enqContactPerson AS [Contact Person], " _
                              & "Enquiry.enqAddress AS [Address], " _
                              & "Enquiry.enqTelephone as [Telephone No], " _
                              & "Enquiry.enqMoblie AS [Mobile No], " _
                              & " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " _
                              & "CustomerType.usrcName AS [Customer Type], " _
                              & "Region.usrcName AS [Region], " _
                              & " Source.usrcName AS [Source], " _
                              & " EnquiryType.usrcName AS [Lead Type], " _
                              & "Priority.usrcName AS [Priority], " _
                              & "Stage.usrcName AS [Lead Stage], " _
                              & " Enquiry.enqRefferredBy AS [Refferred By]," _
                              & "Enquiry.enqAttendedBy AS [Attended By], " _
                              & "Enquiry.enqAmount AS [Amount], " _
                              & " Enquiry.enqNextFupDate AS [Next Follow Up Date], " _
                              & " " & ClsFieldParser.FormatTimeField("enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Follow Up Time], " _
                              & "Enquiry.enqNextFupRemarks AS [Last Follow Up Notes], " _
                              & " " & ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & " AS [Remind On], " _
                              & " Status.syscName AS [Closure], " _
                              & "Enquiry.enqRemarks AS [Notes], " _
                              & " Enquiry.enqClosureDate AS [Tentative Closure], " _
                              & "T1.tName AS [Team], " _
                              & "Employee.empName AS [Assigned To]" _
                              & " FROM (((((((((Enquiry LEFT JOIN Employee ON " _
                              & "Enquiry.empID = Employee.empID) " _
                              & " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " _
                              & " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " _
                              & " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " _
                              & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " _
                              & " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " _
                              & " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " _
                              & " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID)" _
                              & " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " _
                              & " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID  WHERE Enquiry.enqStatus_syscID = 0 " & loadquery


            ' No condition-builder step happens here, so the sort clause is appended directly
            ' after the status filter and the team/employee filter.
            strPartialQuery = strPartialQuery & " Order by EnqID ASC"
            lv_str = strPartialQuery


            Return lv_str

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

#End Region

End Class
