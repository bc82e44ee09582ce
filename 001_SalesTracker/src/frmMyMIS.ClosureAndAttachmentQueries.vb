' Builds the SQL text for four grouped count reports: Lost and Cancel enquiries counted per reason
' name, and enquiry attachments and enquiry FTP entries counted per document type name. It also
' handles the close button and the quick-date menu. Each query method starts from a fixed SELECT
' and appends employee and team filters chosen from the shared fields lg_Edition, CallingFrm,
' wl_Title_empID and wl_Title_TeamID. It then hands that text to a new ClsConditionBuilder as
' BaseQuery, adds the date range taken from dtpFromDate and dtpToDate, and reads the result back
' through GetQuery before appending GROUP BY and ORDER BY. The methods only return query text and
' do not run it; on an exception they show a message box and return Nothing.
Imports System.Data.SqlClient
Imports System.String
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Microsoft.Office.Interop
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports Outlook = Microsoft.Office.Interop.Outlook
Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster


#Region "Query"
    ''' <summary>
    ''' Returns SQL counting enquiries in the eSysChild.Lost status per reason name, with the
    ''' constant 0.01 in the [%] column of every row. The base text already ends in a WHERE clause,
    ''' so each later employee or team filter is joined with AND.
    ''' </summary>
    Private Function wf_Query_1203() As String
        Dim wl_enq_query As String
        ' The wait cursor is set before the Try. Only the exception path reaches the reset to the
        ' arrow at the end, because a successful build returns from inside the Try.
        Me.Cursor = Cursors.WaitCursor
        ' A new builder is created on each call, so a date condition from an earlier report cannot
        ' carry into this one.
        Dim wl_ClsConditionBuilder As New ClsConditionBuilder
        Try

            ' The LEFT JOIN keeps enquiries whose enqReason_usrcID matches no usrChild row. Those
            ' enquiries are counted together under a single group with a NULL name.
            wl_enq_query = "SELECT usrChild.usrcName AS [Lost]," & _
                                "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                        "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                        " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Lost

            ' The CallingFrm view picks the filters only when lg_Edition equals 5. Any other
            ' edition filters by employee alone, and only for a positive ID.
            If lg_Edition = 5 Then

                Select Case CallingFrm

                    ' For My, the employee filter is always added and the team filter is added
                    ' unless wl_Title_TeamID is -1. For example, empID 7 with team 3 gives AND
                    ' Enquiry.empID =7 AND Enquiry.tID =3, while team -1 gives only the empID
                    ' part.
                    Case "My"
                        'above value 2 means use Lost Status
                        wl_enq_query = wl_enq_query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    ' Coordinator builds exactly the same filters as My.
                    Case "Coordinator"
                        'above value 2 means use Lost Status
                        wl_enq_query = wl_enq_query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    ' Team always filters by team. An employee ID of 0 leaves only that filter,
                    ' and any other employee ID adds the empID filter after it.
                    Case "Team"
                        'above value 2 means use Lost Status
                        If wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If

                    Case "Adhoc"

                        ' Adhoc chooses by which of the two IDs is zero. empID 7 with team 0
                        ' filters by employee only, and team 3 with empID 0 filters by team only.
                        ' Every other pair adds both filters, including both zero, which yields
                        ' AND Enquiry.tID =0 AND Enquiry.empID=0.
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            'above value 2 means use Lost Status
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"

                        ' Organization with both IDs at -1 adds no employee or team filter, so
                        ' every Lost enquiry in the date range is counted. Any other pair is
                        ' handled as in the Team case.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            wl_enq_query = wl_enq_query
                        Else
                            'above value 2 means use Lost Status
                            If wl_Title_empID = 0 Then

                                wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                            Else

                                wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                                wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If
                        End If

                End Select

            Else

                ' Outside edition 5, an employee ID of 0 or below adds no filter, and the count
                ' then covers all employees.
                If wl_Title_empID > 0 Then
                    wl_enq_query = wl_enq_query & " AND Enquiry.empID= " & wl_Title_empID & " "
                End If

            End If

            ' The builder receives the text with its employee and team filters already in place.
            ' The date condition is layered on through Add and read back with GetQuery.
            wl_ClsConditionBuilder.BaseQuery = wl_enq_query

            'From and To Date
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                ' The date filter applies only when both pickers are enabled, and nothing is added
                ' when neither is checked. With only From checked, the condition is enqStatusDate
                ' >= the full From value, time of day included.
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    wl_ClsConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)

                End If

                If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                    ' With both checked, Between receives only the date parts, so the time of day
                    ' on both pickers is dropped. The one-sided cases pass Value as it stands.
                    wl_ClsConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If

                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    ' With only To checked, the condition is enqStatusDate <= the full To value,
                    ' time of day included.
                    wl_ClsConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                End If
            End If

            ' GetQuery returns the base text combined with whatever condition Add recorded. When
            ' no date box is checked, it is built from the base text alone.
            wl_enq_query = wl_ClsConditionBuilder.GetQuery

            ' Grouping and sorting are appended after GetQuery so that they follow any date
            ' condition. One row is produced per distinct reason name, in name order.
            wl_enq_query = wl_enq_query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Return wl_enq_query
        Catch ex As Exception
            ' Reports the error and falls through to the cursor reset and the Nothing result, so
            ' callers have to cope with a Nothing query.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
        Return Nothing
    End Function
    ''' <summary>
    ''' Same construction as wf_Query_1203, but it counts enquiries in the eSysChild.Cancel status
    ''' per reason, and the first column is headed [Cancel].
    ''' </summary>
    Private Function wf_Query_1204() As String
        Dim wl_enq_query As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_ClsConditionBuilder As New ClsConditionBuilder
        Try

            wl_enq_query = "SELECT usrChild.usrcName AS [Cancel]," & _
                                "Count(Enquiry.enqID) AS [Count], 0.01 AS [%] " & _
                        "FROM Enquiry LEFT JOIN usrChild ON Enquiry.enqReason_usrcID= usrChild.usrcID " & _
                        " WHERE Enquiry.enqStatus_syscID=" & eSysChild.Cancel

            ' Edition 5 again selects filters by CallingFrm, and each filter opens with AND
            ' because the base text already has a WHERE clause.
            If lg_Edition = 5 Then

                Select Case CallingFrm

                    Case "My"
                        ' My and Coordinator add the employee filter unconditionally and skip the
                        ' team filter only when the team ID is -1.
                        wl_enq_query = wl_enq_query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        wl_enq_query = wl_enq_query & " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If

                    Case "Adhoc"

                        ' As in the Lost query, the Adhoc branch adds both filters whenever the
                        ' IDs are not exactly one zero and one non-zero.
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"

                        ' Both IDs at -1 leaves the Cancel count unfiltered by employee or team.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            wl_enq_query = wl_enq_query
                        Else
                            If wl_Title_empID = 0 Then

                                wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                            Else

                                wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                                wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If
                        End If

                End Select

            Else

                ' Outside edition 5, only a positive employee ID narrows the count.
                If wl_Title_empID > 0 Then
                    wl_enq_query = wl_enq_query & " AND Enquiry.empID= " & wl_Title_empID & " "
                End If

            End If

            wl_ClsConditionBuilder.BaseQuery = wl_enq_query

            'From and To Date
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    ' Dates are again checked against enqStatusDate, with the same three checkbox
                    ' combinations as the Lost query.
                    wl_ClsConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)

                End If

                If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                    wl_ClsConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If

                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    wl_ClsConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                End If
            End If

            wl_enq_query = wl_ClsConditionBuilder.GetQuery

            ' One row is produced per cancellation reason name, sorted by that name.
            wl_enq_query = wl_enq_query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Return wl_enq_query
        Catch ex As Exception
            ' The exception path shows the message and ends with the arrow cursor and a Nothing
            ' result.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
        Return Nothing
    End Function
    ''' <summary>
    ''' Counts EnquiryAttachment rows per attachment type name. Unlike the two status queries, the
    ''' base text has no WHERE clause, so the first filter in each branch opens with WHERE and any
    ''' second one follows with AND.
    ''' </summary>
    Private Function wf_Query_1301() As String
        Dim wl_enq_query As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_ClsConditionBuilder As New ClsConditionBuilder
        Try

            ' Attachments are joined to Enquiry only to reach empID and tID. Any WHERE on those
            ' columns drops attachments with no matching enquiry, because their Enquiry columns
            ' come back NULL.
            wl_enq_query = "SELECT usrChild.usrcName AS [Document Type]," & _
                                "Count(EnquiryAttachment.enqID) AS [Count], 0.01 AS [%] " & _
                        "FROM (EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID "

            ' The branches mirror the status queries, except that WHERE opens each branch's first
            ' filter.
            If lg_Edition = 5 Then

                Select Case CallingFrm

                    ' For My, a team ID other than -1 adds an AND team filter after the WHERE on
                    ' the employee.
                    Case "My"
                        wl_enq_query = wl_enq_query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        wl_enq_query = wl_enq_query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    ' Team always opens with WHERE on tID and adds the employee filter only for a
                    ' non-zero empID.
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If

                    Case "Adhoc"

                        ' For example, team 3 with empID 7 gives WHERE Enquiry.tID =3 AND
                        ' Enquiry.empID=7. Both IDs at zero give the same pair of filters with
                        ' zeros.
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"

                        ' Both IDs at -1 leave the text with no WHERE at all, so the builder
                        ' receives a base query without one.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            wl_enq_query = wl_enq_query
                        Else
                            If wl_Title_empID = 0 Then

                                wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                            Else

                                wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                                wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If
                        End If

                End Select

            Else

                ' Outside edition 5 with an employee ID of 0 or below, no WHERE is written and
                ' every attachment is counted.
                If wl_Title_empID > 0 Then
                    wl_enq_query = wl_enq_query & " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If

            End If

            ' The base text may or may not contain WHERE at this point, depending on the branch
            ' taken above.
            wl_ClsConditionBuilder.BaseQuery = wl_enq_query

            'From and To Date
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    ' Attachment dates are filtered on eaDate, not on the enquiry's status date.
                    wl_ClsConditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)

                End If

                If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                    ' Between again uses only the date parts of both pickers.
                    wl_ClsConditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If

                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    ' Only To checked gives eaDate <= the full To value.
                    wl_ClsConditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                End If
            End If

            wl_enq_query = wl_ClsConditionBuilder.GetQuery

            ' One row is produced per attachment type name, and the attachment rows with no
            ' matching usrChild type fall into one NULL-named group.
            wl_enq_query = wl_enq_query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Return wl_enq_query
        Catch ex As Exception
            ' On failure the message box is shown, and the method returns Nothing after restoring
            ' the arrow cursor.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
        Return Nothing
    End Function
    ''' <summary>
    ''' Same filters and grouping as wf_Query_1301, applied to EnquiryFTP rows. It groups by the
    ''' usrChild name matched through efType_usrcID and filters dates on efDate.
    ''' </summary>
    Private Function wf_Query_1501() As String
        Dim wl_enq_query As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_ClsConditionBuilder As New ClsConditionBuilder
        Try
            ' EnquiryFTP is left-joined to Enquiry for the employee and team columns and to
            ' usrChild for the type name. The count is of EnquiryFTP.enqID values per group.
            wl_enq_query = "SELECT usrChild.usrcName AS [Document Type]," & _
                                "Count(EnquiryFTP.enqID) AS [Count], 0.01 AS [%] " & _
                        "FROM (EnquiryFTP LEFT JOIN Enquiry ON EnquiryFTP.enqID = Enquiry.enqID) LEFT JOIN usrChild ON EnquiryFTP.efType_usrcID = usrChild.usrcID "

            ' As in the attachment query, the first filter written opens with WHERE because the
            ' base text has none.
            If lg_Edition = 5 Then

                Select Case CallingFrm

                    Case "My"
                        ' My and Coordinator put the employee condition in WHERE and add the team
                        ' condition with AND unless the team ID is -1.
                        wl_enq_query = wl_enq_query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        wl_enq_query = wl_enq_query & " WHERE Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_enq_query = wl_enq_query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If

                    Case "Adhoc"

                        ' An employee with team 0 filters by employee only, a team with employee 0
                        ' filters by team only, and every other pair filters by both.
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                            wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"

                        ' Both IDs at -1 leave the FTP count without a WHERE clause.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            wl_enq_query = wl_enq_query
                        Else
                            If wl_Title_empID = 0 Then

                                wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID & " "
                            Else

                                wl_enq_query = wl_enq_query & " WHERE Enquiry.tID =" & wl_Title_TeamID
                                wl_enq_query = wl_enq_query & " AND Enquiry.empID=" & wl_Title_empID & " "
                            End If
                        End If

                End Select

            Else

                ' Outside edition 5, a WHERE on empID is written only for a positive ID.
                If wl_Title_empID > 0 Then
                    wl_enq_query = wl_enq_query & " WHERE Enquiry.empID= " & wl_Title_empID & " "
                End If

            End If

            wl_ClsConditionBuilder.BaseQuery = wl_enq_query

            'From and To Date
            If dtpFromDate.Enabled = True And dtpToDate.Enabled = True Then
                If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                    ' Only From checked gives efDate >= the full From value.
                    wl_ClsConditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)

                End If

                If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                    ' Both checked gives efDate between the two date parts.
                    wl_ClsConditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value.Date, dtpToDate.Value.Date, True)
                End If

                If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                    ' Only To checked gives efDate <= the full To value.
                    wl_ClsConditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                End If
            End If

            wl_enq_query = wl_ClsConditionBuilder.GetQuery

            ' One row is produced per FTP document type name, sorted by that name.
            wl_enq_query = wl_enq_query & " GROUP BY usrChild.usrcName order by usrChild.usrcName"

            Return wl_enq_query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
        Return Nothing
    End Function
#End Region


    ''' <summary>
    ''' Delegates to wp_Close. Any exception that escapes is shown in a message box instead of
    ''' propagating out of the click handler.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Closes the form through Me.Close and reports any exception raised while closing.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Writes the two local dates into the From and To pickers under a wait cursor. An exception
    ''' from assigning Value is reported, and the cursor is restored in either case.
    ''' </summary>
    Private Sub tsmiThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFrom As Date
        Dim wl_DateTo As Date
        Try

            Me.dtpFromDate.Value = wl_DateFrom
            Me.dtpToDate.Value = wl_DateTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same pattern as the This Week handler: both pickers receive the local dates, and the cursor
    ''' is reset after the Try.
    ''' </summary>
    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFrom As Date
        Dim wl_DateTo As Date
        Try

            Me.dtpFromDate.Value = wl_DateFrom
            Me.dtpToDate.Value = wl_DateTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Assigns the From and To pickers from the two local Date variables, then restores the arrow
    ''' cursor.
    ''' </summary>
    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFrom As Date
        Dim wl_DateTo As Date
        Try

            Me.dtpFromDate.Value = wl_DateFrom
            Me.dtpToDate.Value = wl_DateTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets both pickers from the local dates inside the Try, so an out-of-range value only
    ''' produces a message box.
    ''' </summary>
    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFrom As Date
        Dim wl_DateTo As Date
        Try

            Me.dtpFromDate.Value = wl_DateFrom
            Me.dtpToDate.Value = wl_DateTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follows the same assign-and-restore pattern for the This Year menu item.
    ''' </summary>
    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFrom As Date
        Dim wl_DateTo As Date
        Try

            Me.dtpFromDate.Value = wl_DateFrom
            Me.dtpToDate.Value = wl_DateTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Follows the same assign-and-restore pattern for the Last Year menu item.
    ''' </summary>
    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Dim wl_DateFrom As Date
        Dim wl_DateTo As Date
        Try

            Me.dtpFromDate.Value = wl_DateFrom
            Me.dtpToDate.Value = wl_DateTo

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the quick-date context menu next to the Dates button. That menu holds the items the
    ''' tsmi handlers above are named after.
    ''' </summary>
    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Me.Cursor = Cursors.WaitCursor
        Dim wl_point As New Point
        Try

            ' The offset is relative to btnDates, so the menu appears 2 pixels right of and 2
            ' pixels below the button's top-left corner.
            wl_point.X = 2
            wl_point.Y = 2
            ' The menu is shown without waiting for a choice, so the arrow cursor is restored as
            ' soon as it opens.
            Me.cmsQuickDateQ.Show(Me.btnDates, wl_point)

            wl_point = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
