' Builds the SQL text behind several report grids of this form and sets how one grid column shows
' date-times. Two functions return rows whose status ID is 1, labelled as won leads: one gives a
' row per lead with its payment details, the other a row per ordered product line. Both narrow
' rows by the form's edition, CallingFrm and title employee and team IDs, and by whichever ends of
' the dtpFromDate/dtpToDate range are checked, applied to the status date. A third function lists
' employees with their last login and the days since then. Each query function runs in the same
' order: fixed SELECT text, handed to a ClsConditionBuilder as BaseQuery, optional Add calls,
' GetQuery, then ORDER BY appended last.
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule
Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Query"
    ''' <summary>
    ''' If any step throws, the message is shown in a box and the function ends without reaching a
    ''' Return, so the caller receives Nothing instead of query text.
    ''' </summary>
    Private Function wf_Query_150301() As String
        Me.Cursor = Cursors.WaitCursor
        ' The builder is held as Object, so BaseQuery, Add and GetQuery are bound late. A misspelt
        ' member or a wrong argument type shows up only when the report runs, not at compile time.
        Dim wl_ConditionBuilder As Object = New ClsConditionBuilder
        Dim wl_condition As String = ""
        ' wl_Query is also an Object, so it can take GetQuery's late-bound result; it is converted
        ' to String implicitly on Return.
        Dim wl_Query As Object = String.Empty
        Try
            '**************************** Condition Generation For Mode Edition Wise *******************************
            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingFrm
                    ' My and Coordinator always filter on the employee ID and add the team test
                    ' unless the team ID is -1. For example, employee 7 with team 2 gives " AND
                    ' Enquiry.empID =7 AND Enquiry.tID =2", while team -1 gives the employee test
                    ' alone.
                    Case "My"
                        wl_condition = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        wl_condition = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    ' Team always filters on the team. An employee ID of 0 means the whole team;
                    ' any other value adds the employee test as well.
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        End If


                    ' Adhoc treats 0 as not chosen. Employee 5 with team 0 filters by employee
                    ' only, and team 3 with employee 0 filters by team only. Every other mix,
                    ' including both set or both 0, tests both IDs, so both 0 yields "tID =0 AND
                    ' empID=0".
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    ' Organization uses -1 as all: both -1 removes the filter. A team of 0 or more
                    ' with employee 0 filters by team, and a team with a positive employee filters
                    ' by both. Any other mix, such as team -1 with employee 5 or team 2 with
                    ' employee -1, matches no branch and leaves the condition empty.
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            wl_condition = ""
                        ElseIf (wl_Title_TeamID >= 0 And wl_Title_empID = 0) Then
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf (wl_Title_TeamID >= 0 And wl_Title_empID >= 0) Then
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select

            Else
                ' Outside Enterprise only a positive employee ID narrows the rows; 0 or -1 returns
                ' every employee's leads.
                If wl_Title_empID > 0 Then
                    wl_condition = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            '******************************** End of Condition Generation ******************************************
            wl_Query = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date],   " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time],  Customer.cusName AS [Customer]," & _
            "Enquiry.enqName AS [Name], Enquiry.enqStatusDate AS [Won Date], usrChild.usrcName AS [Reason], Enquiry.enqStatusRemarks AS [Won Notes]," & _
            "enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount],Enquiry.enqIncentive AS [Incentive], Enquiry.enqPaymentDate AS [Payment Date], " & _
            "[Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name], Enquiry.enqChequeNo AS [Cheque No], " & _
            "Enquiry.enqAmountPaid AS [Amount Paid], Enquiry.enqPaymentRemark AS [Payment Notes], " & _
            " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
            " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email]," & _
            " Enquiry.enqWebsite AS [Website], " & _
            "  CusType.usrcName AS [Customer Type], Region.usrcName AS [Region], source.usrcName AS [Source], leadtype.usrcName AS [Lead Type], " & _
            "Priority.usrcName AS [Priority], LeadStage.usrcName AS [Lead Stage], enqRefferredby AS [Referred By], " & _
            " T1.tName AS [Team], Employee.empName AS [Assigned To], sysChild.syscName AS [Closure] " & _
                    " FROM (((((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                    " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                    " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                    " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                    " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID)" & _
                    " LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                    " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " & _
                    " LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID)" & _
                    " LEFT JOIN usrChild AS leadtype ON Enquiry.enqType_usrcID = leadtype.usrcID) " & _
                    " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                    " LEFT JOIN usrChild AS LeadStage ON Enquiry.enqStage_usrcID = LeadStage.usrcID) " & _
                    " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
                " WHERE Enquiry.enqStatus_syscID = 1 " & wl_condition

            ' The SELECT above joins Enquiry to its lookup rows, mostly usrChild under a separate
            ' alias per code field, so each stored code becomes its display name. The LEFT JOINs
            ' keep leads whose codes are empty. Each join is closed by its own parenthesis so the
            ' joins chain one at a time, which means a new join needs one more "(" after FROM.
            wl_ConditionBuilder.BaseQuery = wl_Query

            ' The From and To pickers act independently. Only From gives status date >= From, only
            ' To gives <= To, both give an inclusive range, and neither leaves the dates open. The
            ' tests are on enqStatusDate, which is shown as Won Date, not on the lead date.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            ' ORDER BY is appended only after GetQuery returns, so it follows whatever the builder
            ' produced.
            wl_Query = wl_ConditionBuilder.GetQuery
            wl_Query = wl_Query & " ORDER BY Enquiry.enqID ASC"
            Return wl_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' Rows here come from OrderProduct, so a won lead with three product lines appears three times
    ''' with its lead fields repeated. A lead with no product lines does not appear at all, because
    ''' the WHERE test on Enquiry drops product rows that have no matching lead. The title and date
    ''' filtering repeats wf_Query_150301 line for line, so a change to those rules has to be made
    ''' in both.
    ''' </summary>
    Private Function wf_Query_150302() As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_ConditionBuilder As Object = New ClsConditionBuilder
        Dim wl_condition As String = ""
        Dim wl_Query As Object = String.Empty
        Try
            '**************************** Condition Generation For Mode Edition Wise *******************************
            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingFrm
                    Case "My"
                        wl_condition = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        wl_condition = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If

                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        End If


                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_condition = wl_condition & " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        End If

                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            wl_condition = ""
                        ElseIf (wl_Title_TeamID >= 0 And wl_Title_empID = 0) Then
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf (wl_Title_TeamID >= 0 And wl_Title_empID >= 0) Then
                            wl_condition = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_condition = wl_condition & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select

            Else
                If wl_Title_empID > 0 Then
                    wl_condition = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If
            '**************************** End of Condition Generation *******************************
            wl_Query = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date],  " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
           " Customer.cusName AS [Customer], Enquiry.enqName AS [Name],Product.prodName AS [Product Name]," & _
           " Product.prodCode AS [Product Code], Brand.bndName AS [Brand], " & _
           " OrderProduct.opModel AS [Model], OrderProduct.opDescription AS [Description], " & _
           " OrderProduct.opRate AS [Rate], OrderProduct.opQuantity AS [Quantity]," & _
           " OrderProduct.opAmount AS [Amount], Enquiry.enqStatusDate AS [Won Date]," & _
           " Reason.usrcName AS [Reason], Enquiry.enqStatusRemarks AS [Won Note], " & _
           " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
           " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], " & _
           " Enquiry.enqWebsite AS [Website]," & _
           " CusType.usrcName AS [Customer Type], Region.usrcName AS [Region], Source.usrcName AS [Source]," & _
           " leadtype.usrcName AS [Lead Type], " & _
           " Priority.usrcName AS [Priority], LeadStage.usrcName AS [Lead Stage], " & _
           " enqRefferredby AS [Referred By]," & _
           " T1.tName AS [Team], Emp.empName AS [Assigned To]" & _
           " FROM ((((((((((OrderProduct LEFT JOIN Product ON OrderProduct.prodID = Product.prodID) " & _
           " LEFT JOIN Brand ON OrderProduct.bndID = Brand.bndID) " & _
           " LEFT JOIN ((Enquiry " & _
           " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)" & _
           " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID)" & _
           " ON OrderProduct.enqID = Enquiry.enqID)" & _
           " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID)" & _
           " LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
           " LEFT JOIN Employee AS Emp ON Enquiry.empID = Emp.empID)" & _
           " LEFT JOIN usrChild AS leadtype ON Enquiry.enqType_usrcID = leadtype.usrcID) " & _
           " LEFT JOIN usrChild AS Reason ON Enquiry.enqReason_usrcID = Reason.usrcID) " & _
           " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
           " LEFT JOIN usrChild AS LeadStage ON Enquiry.enqStage_usrcID = LeadStage.usrcID) " & _
           " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
           " WHERE Enquiry.enqStatus_syscID=1 " & wl_condition

            ' In the FROM clause above, Region and Source are joined to Enquiry inside a nested
            ' join before that group is attached to OrderProduct; the remaining lookups then hang
            ' off Enquiry's columns. Amount here is the product line's amount, not the lead's.
            wl_ConditionBuilder.BaseQuery = wl_Query

            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                wl_ConditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            wl_Query = wl_ConditionBuilder.GetQuery
            wl_Query = wl_Query & " ORDER BY Enquiry.enqID ASC"

            Return wl_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
    ''' <summary>
    ''' No Add call and no title fragment take part, so the employee list is not narrowed by the
    ''' date pickers or the title IDs.
    ''' </summary>
    Private Function wf_Query_1601() As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_ConditionBuilder As Object = New ClsConditionBuilder
        Dim wl_condition As String = ""
        Dim wl_Query As Object = String.Empty
        Try
            ' The No of Days column is computed in SQL by ClsFieldParser.datediffformat as a day
            ' interval between empLastLoginDate and the date supplied by ClsValueParser.GetdbDate.
            wl_Query = "SELECT empName AS [Employee Name], empLastLoginDate AS [Last Login Date]," & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "empLastLoginDate", ClsValueParser.GetdbDate) & " AS [No of Days] " & _
                       " FROM Employee"

            wl_ConditionBuilder.BaseQuery = wl_Query
            wl_Query = wl_ConditionBuilder.GetQuery

            ' wl_condition stays empty here, so only the sort is appended. Ascending order puts
            ' the oldest last-login dates first.
            wl_Query = wl_Query & wl_condition & " Order by empLastLoginDate ASC"

            Return wl_Query
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function
#End Region

#Region "Set Visible Date as Per Date Format Preference"
    ''' <summary>
    ''' Sets a 12-hour day/month/year display, with seconds and AM/PM, for report nodes 1101, 1102,
    ''' 1104, 1401 and 1402; any other node leaves the format unchanged. For example, a value at
    ''' 15:05:09 shows its time part as 03:05:09 PM.
    ''' </summary>
    Private Sub wp_set_DateTime_Format(ByVal node As String)
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case node
                Case Is = "1101"
                    ' The column is chosen by position 20 in the top band, so the result depends
                    ' on the column order of the query loaded for that node. If the grid has fewer
                    ' than 21 columns the index throws and the error goes to the message box.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(20).Format = "dd/MM/yyyy hh:mm:ss tt"
                Case Is = "1102"
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(20).Format = "dd/MM/yyyy hh:mm:ss tt"
                Case Is = "1104"
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(20).Format = "dd/MM/yyyy hh:mm:ss tt"
                Case Is = "1401"
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(20).Format = "dd/MM/yyyy hh:mm:ss tt"
                Case Is = "1402"
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(20).Format = "dd/MM/yyyy hh:mm:ss tt"
                Case Else
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
