' Builds the SQL text for three report queries on the reports form. One lists quotation terms, one
' lists leads that have a tentative closure date, and one lists leads that have none. Each
' function reads the same form state: lg_Edition, CallingFrm, wl_Title_empID and wl_Title_TeamID,
' which narrow the rows to an employee and/or team. Two of the functions also read the
' dtpFromDate/dtpToDate checkboxes, which add a date range. Each function turns that state into an
' " AND ..." suffix, passes a base SELECT through a ClsConditionBuilder, appends an ORDER BY
' clause and returns the finished string for the caller to run.
Imports Microsoft.VisualBasic
Imports System
Imports System.Data.Odbc
Imports Microsoft.Win32
Imports System.Drawing.Color
Imports System.Windows.Forms
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.Misc
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinTabControl
Imports System.Drawing.Imaging
Imports CrystalDecisions
Imports CrystalDecisions.ReportSource
Imports CrystalDecisions.ReportSource.ISCDReportClientDocument
Imports CrystalDecisions.CrystalReports
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the quotation-terms query, with one row per QuotationTerms record, joined left to
    ''' its quotation header, lead and customer. The rows are scoped by employee/team and limited by
    ''' quotation date. If anything throws, the function shows a message box and returns Nothing.
    ''' </summary>
    Private Function wf_Query_1304() As String
        Dim lstr_Where As String
        ' The wait cursor is set before any work so the user sees activity while the query text is
        ' built.
        Cursor = Cursors.WaitCursor
        lstr_Where = ""

        ' Declared As Object, so the later BaseQuery, Add and GetQuery calls on the builder are
        ' resolved late, at run time.
        Dim lObj_Condition As Object

        lObj_Condition = New ClsConditionBuilder
        Dim wstr_Query As Object = String.Empty
        Try
            ' Under edition 5, the suffix depends on which screen opened the report (CallingFrm).
            ' For any other edition, only a positive employee ID narrows the rows. A CallingFrm
            ' value not listed here leaves the suffix empty.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    ' Example: empID 7 with TeamID 3 gives " AND qh.empID =7 AND qh.tID =3". A
                    ' TeamID of -1 drops the team part and keeps only the employee filter.
                    Case "My"
                        lstr_Where = " AND qh.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lstr_Where = lstr_Where & " AND qh.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        lstr_Where = " AND qh.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            lstr_Where = lstr_Where & " AND qh.tID =" & wl_Title_TeamID
                        End If
                    ' An empID of 0 filters by team alone. Any other empID, -1 included, adds an
                    ' employee match alongside the team match.
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            lstr_Where = " AND qh.tID =" & wl_Title_TeamID & " "

                        Else
                            lstr_Where = " AND qh.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND qh.empID=" & wl_Title_empID & " "
                        End If

                    ' Example: empID 7 with TeamID 0 gives " AND qh.empID=7", and TeamID 3 with
                    ' empID 0 gives " AND qh.tID =3". Every other pair, both zero included, falls
                    ' to the Else branch and filters on both columns, for example " AND qh.tID =0
                    ' AND qh.empID=0".
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            lstr_Where = lstr_Where & " AND qh.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            lstr_Where = lstr_Where & " AND qh.tID =" & wl_Title_TeamID
                        Else
                            lstr_Where = lstr_Where & " AND qh.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND qh.empID=" & wl_Title_empID
                        End If
                    ' Both IDs at -1 clear the filter. TeamID 3 with empID 0 filters by team, and
                    ' TeamID 3 with empID 5 filters by both. A pair that matches no branch, such
                    ' as TeamID -1 with empID 5, leaves the suffix at its initial empty value.
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lstr_Where = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            lstr_Where = " AND qh.tID =" & wl_Title_TeamID & " "

                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            lstr_Where = " AND qh.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND qh.empID=" & wl_Title_empID & " "
                        End If
                End Select
            Else
                ' Outside edition 5, zero or negative employee IDs add no condition, so every
                ' employee's rows are included.
                If wl_Title_empID > 0 Then
                    lstr_Where = " AND qh.empID= " & wl_Title_empID & " "
                End If
            End If

            ' The trailing "WHERE 1=1" lets every later condition begin with " AND " without
            ' tracking whether it is the first one.
            wstr_Query = "SELECT qh.qhNo AS [Quotation No], qh.qhDate AS [Quotation Date], enq.enqID AS [Lead No], " & _
                            " cus.cusName AS [Customer], qh.qhName AS [Name], " & _
                            " qtc.qtTerms AS [Terms] " & _
                            " FROM ((QuotationTerms qtc LEFT JOIN QuotationHeader qh ON qh.qhID =qtc.qhID) LEFT JOIN Enquiry enq ON enq.enqID =qh.enqID) LEFT JOIN Customer cus ON cus.cusID =qh.cusID " & _
                            " WHERE 1=1 "

            ' The base query is given to the builder before any Add call, so the date conditions
            ' are built on top of it.
            lObj_Condition.BaseQuery = wstr_Query

            ' The three checkbox combinations choose the date range: from-date only, from- and
            ' to-date both, or to-date only. When neither box is checked, no date condition is
            ' added and all quotation dates pass.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lObj_Condition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If

            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then

                ' Both bounds use inclusive operators, so quotations dated exactly on the from- or
                ' to-date are included.
                lObj_Condition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                lObj_Condition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)

            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lObj_Condition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            ' GetQuery returns the base text combined with the date conditions that were added.
            wstr_Query = lObj_Condition.GetQuery

            ' Here the employee/team suffix is attached after the builder's output, not inside
            ' BaseQuery. ORDER BY goes last so that it follows every WHERE condition.
            wstr_Query = wstr_Query & lstr_Where & " Order by qh.qhDate ASC"


            ' Assigning the function name and exiting returns the text immediately on success.
            wf_Query_1304 = wstr_Query
            Exit Function
        Catch ex As Exception
            ' The error text is shown to the user instead of being rethrown. Execution then leaves
            ' the Try block with no result assigned.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Reached only after the Catch. The function then returns Nothing, because its result was
        ' never set.
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Returns the query for leads that carry a tentative closure date. The scoping rules are the
    ''' same as in the quotation query, but here they target the Enquiry table, and the date range
    ''' applies to enqClosureDate. Display columns come from lookups in usrChild, sysChild,
    ''' Customer, Team and Employee.
    ''' </summary>
    Private Function wf_Query_1401() As String
        Dim lstr_Where As String
        Cursor = Cursors.WaitCursor
        lstr_Where = ""

        Dim lObj_Condition As Object

        lObj_Condition = New ClsConditionBuilder
        Dim wstr_Query As Object = String.Empty
        Try
            ' The CallingFrm branches mirror wf_Query_1304 case for case. A change to the scoping
            ' rules has to be repeated in all three functions.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        lstr_Where = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        lstr_Where = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"

                        If wl_Title_empID = 0 Then
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID

                        Else
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID

                        End If

                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lstr_Where = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                If wl_Title_empID > 0 Then
                    lstr_Where = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' The fixed WHERE keeps leads with enqStatus_syscID 0, a positive empID and a non-null
            ' closure date. Unlike wf_Query_1304, the employee/team suffix is built into the base
            ' text here. Each time column goes through ClsFieldParser for hh:mm output, and Remind
            ' On is formatted as a dd-MM-yyyy date.
            wstr_Query = "SELECT Enquiry.enqID AS [Lead No],Enquiry.enqClosureDate AS [Tentative Closure], Enquiry.enqDate AS [Lead Date],   " & _
                         ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], " & _
                        "Enquiry.enqTelephone as [Telephone No], Enquiry.enqMoblie AS [Mobile No], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " & _
                        "CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], " & _
                        " EnquiryType.usrcName AS [Lead Type]," & _
                        "Priority.usrcName AS [Priority], " & _
                        " Stage.usrcName AS [Lead Stage], Enquiry.enqRefferredBy AS [Refferred By]," & _
                        "Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], Enquiry.enqNextFupDate AS [Next Follow Up Date], " & _
                        " " & ClsFieldParser.FormatTimeField("enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Follow Up Time]," & _
                        " Enquiry.enqNextFupRemarks AS [Last Follow Up Notes], " & _
                        " " & ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & " AS [Remind On], " & _
                        " Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " & _
                        " T1.tName AS [Team],Employee.empName AS [Assigned To] " & _
                        " FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                        " WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.empID >0 AND Enquiry.enqClosureDate IS NOT NULL " & lstr_Where


            ' Because lstr_Where is already inside BaseQuery, the builder's output carries the
            ' scope filter, and nothing is appended after GetQuery except the ordering.
            lObj_Condition.BaseQuery = wstr_Query
            ' Same three-way checkbox logic as in the quotation query, applied to the tentative
            ' closure date. Example: with only the to-date checked, leads closing on or before
            ' that date are returned.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lObj_Condition.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If

            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then

                lObj_Condition.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                lObj_Condition.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)

            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lObj_Condition.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            wstr_Query = lObj_Condition.GetQuery

            ' Leads are sorted by their ID, oldest number first.
            wstr_Query = wstr_Query & " Order by EnqID ASC"
            wf_Query_1401 = wstr_Query
            Exit Function
        Catch ex As Exception
            ' On failure the function reports the message and then returns Nothing, the same as
            ' the other two builders.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Returns the query for leads with no tentative closure date, using the same joins, columns
    ''' and scoping as wf_Query_1401. It filters on enqClosureDate IS NULL instead of a date range.
    ''' </summary>
    Private Function wf_Query_1402() As String
        Dim lstr_Where As String
        Cursor = Cursors.WaitCursor
        lstr_Where = ""

        Dim lObj_Condition As Object

        lObj_Condition = New ClsConditionBuilder
        Dim wstr_Query As Object = String.Empty
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        lstr_Where = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        lstr_Where = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"

                        If wl_Title_empID = 0 Then
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID

                        Else
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID

                        End If

                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            lstr_Where = lstr_Where & " AND Enquiry.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lstr_Where = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            lstr_Where = " AND Enquiry.tID =" & wl_Title_TeamID
                            lstr_Where = lstr_Where & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                If wl_Title_empID > 0 Then
                    lstr_Where = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' The fixed WHERE selects leads with enqStatus_syscID 0, a positive empID and an empty
            ' closure date. The scope suffix is appended inside the base text, just as in
            ' wf_Query_1401.
            wstr_Query = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqClosureDate AS [Tentative Closure], Enquiry.enqDate AS [Lead Date], " & _
                         " " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], " & _
                        "Enquiry.enqTelephone as [Telephone No], Enquiry.enqMoblie AS [Mobile No], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], " & _
                        "CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], EnquiryType.usrcName AS [Lead Type], Priority.usrcName AS [Priority]," & _
                        "Stage.usrcName AS [Lead Stage], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date], " & _
                        " " & ClsFieldParser.FormatTimeField("enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Next Follow Up Time]," & _
                        " Enquiry.enqNextFupRemarks AS [Last Follow Up Notes], " & _
                        " " & ClsFieldParser.FormatDateField("enqRemindOn", ClsFieldParser.dateformat.ddMMyyyy, "-") & " AS [Remind On], " & _
                        " Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], " & _
                        " T1.tName AS [Team],Employee.empName AS [Assigned To] FROM (((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                        " WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.enqClosureDate IS NULL AND Enquiry.empID >0 " & lstr_Where

            ' No Add calls follow, so the date pickers have no effect on this report. GetQuery
            ' receives only the base text.
            lObj_Condition.BaseQuery = wstr_Query

            wstr_Query = lObj_Condition.GetQuery

            ' ORDER BY is appended after GetQuery so that it comes after all WHERE conditions.
            wstr_Query = wstr_Query & " Order by EnqID ASC"

            wf_Query_1402 = wstr_Query
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Function
End Class
