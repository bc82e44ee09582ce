' Builds the SQL text for two report lists on frmReports: documents attached to leads, and
' quotation headers. Each function first derives an owner filter from the edition and the opening
' screen's employee and team IDs. It appends that filter to a fixed SELECT with left joins, then
' passes the text to a ClsConditionBuilder to add the optional from/to date range, and finally
' appends the sort order. Both read lg_Edition, CallingFrm, wl_Title_empID, wl_Title_TeamID and
' the two date pickers, so these must be set before a query is requested.
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Returns the attachments query: one row per EnquiryFTP record, joined to its lead, document
    ''' type, employee and team, filtered by the lead's owner and by efDate.
    ''' </summary>
    Private Function wf_Query_1205() As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_str_Sql As String = ""
        Dim choObj As Object = New ClsConditionBuilder
        Dim wl_Query As Object = String.Empty
        Dim Builder As New ClsConditionBuilder

        Try

            ' Edition 5 scopes rows by the screen that opened the report; any other edition
            ' filters only by employee, and only when that ID is positive.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    ' For My and Coordinator, a team ID of -1 means any team, so only the employee
                    ' filter applies; e.g. empID 7 with team -1 gives " WHERE Enquiry.empID =7".
                    Case "My"
                        wl_str_Sql = " WHERE Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then wl_str_Sql += " AND Enquiry.tID =" & wl_Title_TeamID
                    Case "Coordinator"
                        wl_str_Sql = " WHERE Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then wl_str_Sql += " AND Enquiry.tID =" & wl_Title_TeamID
                    Case "Team"
                        ' An employee ID of 0 means the whole team.
                        If wl_Title_empID = 0 Then
                            wl_str_Sql = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_str_Sql = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_str_Sql += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Adhoc"
                        ' Adhoc treats 0 as unset; when both IDs are 0 the last branch still runs
                        ' and yields " WHERE Enquiry.tID =0 AND Enquiry.empID=0".
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_str_Sql += " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_str_Sql += " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_str_Sql += " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_str_Sql += " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"
                        ' Organization treats -1 as unset. Combinations not matched here, such as
                        ' team -1 with employee 5, leave the fragment empty, so no owner filter is
                        ' applied.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            wl_str_Sql = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            wl_str_Sql = " WHERE Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            wl_str_Sql = " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_str_Sql += " AND Enquiry.empID=" & wl_Title_empID
                        End If

                End Select
            Else

                If wl_Title_empID > 0 Then wl_str_Sql = " WHERE Enquiry.empID= " & wl_Title_empID & " "
            End If
            ' The owner fragment is placed last so it applies to the whole joined set. The left
            ' joins keep attachments whose lead, type, employee or team row is missing, with those
            ' columns null.
            wl_Query = "SELECT EnquiryFTP.enqID AS [Lead No],enqName AS [Customer], EnquiryFTP.efFileName AS [File Name], " & _
                          " EnquiryFTP.efDate As [Date], usrChild.usrcName As [Document Type], EnquiryFTP.efRemarks AS [Notes], T1.tName AS [Team], emp.empName AS [Attached By]   " & _
                          "FROM (((EnquiryFTP LEFT JOIN Enquiry ON EnquiryFTP.enqID = Enquiry.enqID) " & _
                          "LEFT JOIN usrChild ON EnquiryFTP.efType_usrcID = usrChild.usrcID)  LEFT JOIN Employee AS emp ON Enquiry.empID=emp.empID)  LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & wl_str_Sql

            ' choObj is typed Object, so BaseQuery, Add and GetQuery are resolved at run time. The
            ' three date checks are mutually exclusive, and with neither picker checked no date
            ' condition is added.
            With choObj
                .BaseQuery = wl_Query
                If dtpFromDate.Checked And Not dtpToDate.Checked Then
                    choObj.Add("efDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                      ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)

                End If

                If dtpFromDate.Checked And dtpToDate.Checked Then
                    choObj.Add("efDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                               ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    choObj.Add("efDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                   ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End If

                If Not dtpFromDate.Checked And dtpToDate.Checked Then
                    choObj.Add("efDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                   ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End If

                ' The builder's output replaces the query text, so anything appended afterwards
                ' follows the date conditions.
                wl_Query = choObj.GetQuery

            End With
            ' The sort is appended after the builder so that it ends the statement; the highest
            ' lead numbers come first.
            wl_Query = wl_Query & " order by EnquiryFTP.enqID desc"
            Return CStr(wl_Query)
        Catch ex As Exception
            ' On any exception the message is shown and the function ends without a Return, so the
            ' caller receives Nothing instead of a query.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Function


    ''' <summary>
    ''' Returns the quotation query. Its scoping rules match the attachments query but use
    ''' QuotationHeader's own empID and tID rather than the lead's, and the date range applies to
    ''' qhdate.
    ''' </summary>
    Private Function wf_Query_1301() As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_str_Sql As String = ""
        Dim choObj As Object = New ClsConditionBuilder
        Dim wl_Query As Object = String.Empty

        Try

            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        wl_str_Sql = " WHERE qh.empID =" & wl_Title_empID
                        ' As above, a team ID of -1 drops the team condition.
                        If wl_Title_TeamID <> -1 Then wl_str_Sql += " AND qh.tID =" & wl_Title_TeamID
                    Case "Coordinator"
                        wl_str_Sql = " WHERE qh.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then wl_str_Sql += " AND qh.tID =" & wl_Title_TeamID
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_str_Sql = " WHERE qh.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_str_Sql = " WHERE qh.tID =" & wl_Title_TeamID
                            wl_str_Sql += " AND qh.empID=" & wl_Title_empID & " "
                        End If
                    Case "Adhoc"
                        ' Same Adhoc rules as the attachments query: both IDs 0 gives " WHERE
                        ' qh.tID =0 AND qh.empID=0".
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_str_Sql += " WHERE qh.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_str_Sql += " WHERE qh.tID =" & wl_Title_TeamID
                        Else
                            wl_str_Sql += " WHERE qh.tID =" & wl_Title_TeamID
                            wl_str_Sql += " AND qh.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        ' Unmatched combinations, e.g. team -1 with a non-negative employee, leave
                        ' no owner filter.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            wl_str_Sql = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            wl_str_Sql = " WHERE qh.tID =" & wl_Title_TeamID & " "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            wl_str_Sql = " WHERE qh.tID =" & wl_Title_TeamID
                            wl_str_Sql += " AND qh.empID=" & wl_Title_empID & " "
                        End If

                End Select
            Else
                If wl_Title_empID > 0 Then wl_str_Sql = " WHERE qh.empID= " & wl_Title_empID & " "
            End If

            ' The customer comes from the quotation's own cusID rather than the lead, and the
            ' quotation type is looked up in usrChild through qhType_usrcID.
            wl_Query = "SELECT qh.qhno AS [Quotation No],qh.enqid AS [Lead No],qh.qhdate AS [Quotation Date], cus.cusName AS [Customer], qh.qhName AS [Name], qh.qhContactPerson AS [Contact Person], qh.qhAddress AS [Address], qh.qhTaxNo AS [Tax No], quotType.usrcName AS [Type], qh.qhgrossamount AS [Gross Amount],qh.qhtaxamount AS [Tax Amount], qh.qhnetamount AS [Net Amount], T1.tName AS [Team], Employee.empName AS [Created By] " & _
                        " FROM ((((QuotationHeader AS qh LEFT JOIN Enquiry ON qh.enqID = Enquiry.enqID) LEFT JOIN Employee ON qh.empID = Employee.empID) LEFT JOIN Customer As cus ON qh.cusID = cus.cusID) LEFT JOIN usrChild As quotType ON qh.qhType_usrcID = quotType.usrcID) LEFT JOIN Team AS T1 ON qh.tID = T1.tID " & wl_str_Sql


            ' Date filtering mirrors the attachments query on qhdate: one picker gives a one-sided
            ' bound, both give an inclusive range.
            With choObj
                .BaseQuery = wl_Query
                If dtpFromDate.Checked And Not dtpToDate.Checked Then
                    choObj.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                      ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                End If

                If dtpFromDate.Checked And dtpToDate.Checked Then
                    choObj.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                               ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    choObj.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                   ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End If

                If Not dtpFromDate.Checked And dtpToDate.Checked Then
                    choObj.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                   ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                End If

                wl_Query = choObj.GetQuery
            End With

            ' Quotations are listed by ascending quotation number, unlike the descending lead
            ' order of the attachments list.
            wl_Query = wl_Query & " ORDER BY qhno ASC"
            Return CStr(wl_Query)
        Catch ex As Exception
            ' As in the attachments query, a failure shows the message and returns Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

End Class
