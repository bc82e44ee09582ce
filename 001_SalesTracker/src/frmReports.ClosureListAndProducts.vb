' Builds SQL text for two closure reports on leads: one gives a row per lead with its closure and
' payment details, the other a row per product line of a lead with its closure details. Both
' functions take the same path. A scope fragment is chosen from lg_Edition, CallingFrm,
' wl_Title_empID and wl_Title_TeamID and appended after the fixed filter
' Enquiry.enqStatus_syscID<>0. The whole text then goes to a ClsConditionBuilder as its base
' query, along with closure-date bounds read from dtpFromDate and dtpToDate. The builder's
' GetQuery result gets an ORDER BY on lead number and is returned for the caller to run; nothing
' here touches the database.
#Region "Imports"
Imports System
Imports System.Data.SqlClient
Imports System.Math
Imports CrystalDecisions.CrystalReports.Engine
Imports CrystalDecisions.Shared
Imports Microsoft.VisualBasic
Imports Microsoft.Office.Interop.Outlook
Imports Microsoft.Office.Interop
Imports Microsoft.Win32
Imports Infragistics.Win.UltraWinEditors
Imports ExcelExportColID = Infragistics.Win.UltraWinGrid.ExcelExport.ExcelExporter.ColumnIdentificationType
Imports Excel = Microsoft.Office.Interop.Excel
Imports SalesTracker.GeneralModule
Imports CrystalDecisions.Windows.Forms
Imports Infragistics.Excel
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win
Imports SalesTracker.clsCollage
Imports SalesTracker.clsCollage.clsProperty
Imports Infragistics.Win.Misc
#End Region

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns the lead-level closure list query. obj1 and dq are declared Object, so BaseQuery,
    ''' Add and GetQuery are late-bound and resolved at run time against ClsConditionBuilder.
    ''' </summary>
    Private Function wf_Query_1501() As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_SQLstr As String = ""
        Dim obj1 As Object = New ClsConditionBuilder
        Dim dq As Object = String.Empty
        Try
            ' Only edition 5 scopes by the screen the report was opened from; every other edition
            ' filters at most by employee, in the Else branch below.
            If lg_Edition = 5 Then
                ' A CallingFrm value not listed here leaves wl_SQLstr empty, so the report covers
                ' all leads that pass the status and date filters.
                Select Case CallingFrm
                    ' "My" and "Coordinator" always restrict to wl_Title_empID, and a team ID of
                    ' -1 means no team restriction, so employee 12 with team -1 yields " AND
                    ' Enquiry.empID =12".
                    Case "My"
                        wl_SQLstr = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        wl_SQLstr = " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    ' An employee ID of 0 selects the whole team: team 7 with employee 0 gives "
                    ' AND Enquiry.tID =7 ", while team 7 with employee 12 also adds " AND
                    ' Enquiry.empID=12 ".
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If
                    ' wl_SQLstr starts empty, so += here builds from nothing. Employee 12 with
                    ' team 0 adds only the employee clause, and team 3 with employee 0 adds only
                    ' the team clause. Any other pair, such as team 3 with employee 12, adds both
                    ' clauses.
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' -1 for both IDs means the whole organization, with no scope clause. Pairs
                    ' that match none of the three tests, such as team -1 with employee 5, also
                    ' leave wl_SQLstr empty.
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            wl_SQLstr = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If
                End Select
            Else
                ' An employee ID of zero or less adds no clause here.
                If wl_Title_empID > 0 Then
                    wl_SQLstr = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If


            ' Every join is a LEFT JOIN, so a lead whose lookup IDs (status, reason, region,
            ' source, payment mode and so on) have no matching row still appears, with nulls in
            ' those columns. usrChild is joined several times under different aliases, one per
            ' lookup field on Enquiry. The eleven opening parentheses pair with the first eleven
            ' of the twelve joins, so adding a join means adding one more opening parenthesis and
            ' closing the join before it. wl_SQLstr must start with " AND" because it follows the
            ' WHERE clause directly.
            dq = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
             "  " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time],  " & _
             "Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
             "Enquiry.enqStatusDate AS [Closure Date],sysChild.syscName AS [Closure], " & _
             "usrChild.usrcName AS [Reason], Enquiry.enqStatusRemarks AS [Closure Note], Enquiry.enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount], " & _
             "Enquiry.enqIncentive AS Incentive,  Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address],  Enquiry.enqTelephone AS " & _
             "[Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],   CusType.usrcName AS " & _
             "[Customer Type], Region.usrcName AS [Region],source.usrcName AS [Source],leadtype.usrcName AS [Lead Type], Priority.usrcName AS [Priority], LeadStage.usrcName AS [Lead Stage], " & _
             "enqRefferredby AS [Referred By],  T1.tName AS [Team], Employee.empName AS [Assigned To],  " & _
             "Enquiry.enqPaymentDate AS [Payment Date], " & _
             " [Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name],  " & _
             "Enquiry.enqChequeNo AS [Cheque Number], Enquiry.enqAmountPaid AS [Amount Paid],  " & _
             "Enquiry.enqPaymentRemark AS [Payment Notes] " & _
             "FROM (((((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
             " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
             " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
             " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
             " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
             "LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
             " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " & _
             " LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID) " & _
             " LEFT JOIN usrChild AS leadtype ON Enquiry.enqType_usrcID = leadtype.usrcID) " & _
             " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
             " LEFT JOIN usrChild AS LeadStage ON Enquiry.enqStage_usrcID = LeadStage.usrcID) " & _
             " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & _
             " WHERE Enquiry.enqStatus_syscID<>0 " & wl_SQLstr

            ' The builder receives text whose WHERE clause is already present; GetQuery combines
            ' the date conditions passed to Add with it.
            obj1.BaseQuery = dq

            ' The three checks cover each combination of checked date pickers except neither,
            ' which adds no date condition. With only the From picker checked, closures on or
            ' after its value are kept with no upper bound.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If

            ' With both pickers checked, two conditions on the same column give an inclusive range
            ' on enqStatusDate.
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            ' ORDER BY is appended only after GetQuery so that it follows every condition the
            ' builder adds.
            dq = obj1.GetQuery
            dq = dq & " ORDER BY Enquiry.enqID ASC"
            Return dq
        Catch ex As System.Exception
            ' On any failure while composing the query, the message is shown and the function
            ' falls through without a Return, so the caller receives Nothing instead of SQL.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Reached only after the Catch, because the successful path returns inside Try.
        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Returns the product-level closure query, with the same scope and date rules as wf_Query_1501
    ''' but one row per EnquiryProduct line.
    ''' </summary>
    Private Function wf_Query_1502() As String
        Me.Cursor = Cursors.WaitCursor
        Dim wl_SQLstr As String = ""
        Dim obj1 As Object = New ClsConditionBuilder
        Dim dq As Object = String.Empty
        Try
            ' This scope block repeats the one in wf_Query_1501 clause for clause, so any change
            ' to either report's scope rules needs the same change in both.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        wl_SQLstr = " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        wl_SQLstr = " AND Enquiry.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        Else
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            wl_SQLstr += " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            wl_SQLstr = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            wl_SQLstr = " AND Enquiry.tID =" & wl_Title_TeamID
                            wl_SQLstr += " AND Enquiry.empID=" & wl_Title_empID & " "
                        End If
                End Select
            Else
                If wl_Title_empID > 0 Then
                    wl_SQLstr = " AND Enquiry.empID= " & wl_Title_empID & " "
                End If
            End If

            ' The query starts from EnquiryProduct, so a lead with three product lines yields
            ' three rows that repeat its lead and closure columns. Enquiry is itself LEFT JOINed,
            ' but the WHERE test on Enquiry.enqStatus_syscID drops product rows with no matching
            ' lead, since a null status never satisfies <>0. Reason here is an alias of usrChild,
            ' where wf_Query_1501 uses the bare table. Thirteen opening parentheses pair with the
            ' first thirteen of the fourteen joins.
            dq = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date],  " & _
             " " & ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time],  " & _
             "Customer.cusName AS [Customer], Enquiry.enqName AS [Name],  Product.prodName AS [Product Name], Product.prodCode as [Product Code], Brand.bndName AS [Brand], " & _
             "EnquiryProduct.epModel AS [Model], EnquiryProduct.epDescription AS [Description], " & _
             "EnquiryProduct.epRate AS [Rate], EnquiryProduct.epQuantity AS [Quantity], EnquiryProduct.epAmount AS [Amount], " & _
             "Enquiry.enqStatusDate AS [Closure Date],sysChild.syscName AS [Closure], " & _
             "Reason.usrcName AS [Reason], Enquiry.enqStatusRemarks AS [Closure Note], " & _
             "Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address],  Enquiry.enqTelephone AS " & _
             "[Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],   CusType.usrcName AS " & _
             "[Customer Type],Region.usrcName AS Region,Source.usrcName AS [Source], leadtype.usrcName AS [Lead Type], Priority.usrcName AS [Priority], LeadStage.usrcName AS [Lead Stage], " & _
             "Enquiry.enqRefferredby AS [Referred By],  t.tname As [Team], emp.empName AS [Assinged To]  " & _
             "FROM (((((((((((((EnquiryProduct LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID) " & _
             " LEFT JOIN Brand ON EnquiryProduct.bndID = Brand.bndID) " & _
             " LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " & _
             " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
             "LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) " & _
             "LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
             " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
             " LEFT JOIN usrChild AS Reason ON Enquiry.enqReason_usrcID = Reason.usrcID) " & _
             " LEFT JOIN Team AS t ON Enquiry.tID = t.tID) " & _
             "LEFT JOIN Employee AS emp ON Enquiry.empID = emp.empID) " & _
             "LEFT JOIN usrChild AS leadtype ON Enquiry.enqType_usrcID = leadtype.usrcID) " & _
             " LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
             " LEFT JOIN usrChild AS LeadStage ON Enquiry.enqStage_usrcID = LeadStage.usrcID) " & _
             " LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " & _
             " WHERE Enquiry.enqStatus_syscID<>0 " & wl_SQLstr

            obj1.BaseQuery = dq

            ' The date bounds apply to the lead's enqStatusDate, not to any product field, so
            ' every product row of a lead is kept or dropped together.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If

            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                obj1.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            ' Sorting by enqID keeps all product rows of one lead next to each other; their order
            ' within a lead is not set here.
            dq = obj1.GetQuery
            dq = dq & " ORDER BY Enquiry.enqID ASC"
            Return dq
        Catch ex As System.Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' As in wf_Query_1501, this runs only after an exception, and the function then returns
        ' Nothing.
        Me.Cursor = Cursors.Arrow
    End Function



End Class
