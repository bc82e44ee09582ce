' Builds the SQL text for two quotation reports: one lists each quoted product line and the other
' lists each tax line. Both functions follow the same path. They derive an employee/team filter
' from lg_Edition, CallingFrm, wl_Title_empID and wl_Title_TeamID, give a base query to a
' ClsConditionBuilder, add date-range conditions from the two date pickers, then take the finished
' text back and add an ORDER BY. They differ in where the employee/team filter goes: the product
' query uses it as the WHERE clause of its base query, while the tax query appends it as AND terms
' after the builder's output.
Imports SalesTracker.CrystalReportHelper
Imports Microsoft.Office.Interop
Imports Microsoft.Office.Interop.Excel
Imports Microsoft.Office.Interop.Outlook.Application

Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinGrid.ExcelExport

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

#End Region

#Region "Warehouse Management"

#Region "REPORT QUERIES"

#Region "SET VARIABLES"

#End Region

#Region "BASE QUERIES"

#Region "Quotation"

    ''' <summary>
    ''' Returns the product-line query; it starts from QuotationHeader and LEFT JOINs the details,
    ''' so a quotation with no detail rows still appears once, with empty product columns.
    ''' </summary>
    Private Function wf_Query_1302() As String
        Cursor = Cursors.WaitCursor
        Dim lNewWhereClause As String = ""

        ' Declared As Object, so BaseQuery, Add and GetQuery are late-bound and resolved only at
        ' run time.
        Dim lCondition As Object = New ClsConditionBuilder
        ' Used for Both Adding Condition, And Getting the Query.
        Dim lQuery As Object = String.Empty
        ' Used For Getting the Base Query And Completed Query.

        Try

            ' In the Enterprise edition the filter depends on CallingFrm; a CallingFrm value that
            ' matches no Case leaves the clause empty, so no employee or team filter applies.
            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingFrm
                    Case "My"
                        lNewWhereClause = " WHERE qh.empID =" & wl_Title_empID
                        ' A team ID of -1 means no team restriction for this caller.
                        If wl_Title_TeamID <> -1 Then
                            lNewWhereClause &= " AND qh.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        lNewWhereClause = " WHERE qh.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            lNewWhereClause &= " AND qh.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        ' An employee ID of 0 selects the whole team; for example, TeamID 5 gives
                        ' " WHERE qh.tID =5 ".
                        If wl_Title_empID = 0 Then
                            lNewWhereClause = " WHERE qh.tID =" & wl_Title_TeamID & " "
                        Else
                            lNewWhereClause = " WHERE qh.tID =" & wl_Title_TeamID
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID & " "
                        End If
                    Case "Adhoc"
                        ' Here 0 means "not chosen"; for example, empID 7 with TeamID 0 gives "
                        ' WHERE qh.empID=7". When both are non-zero, or both are 0, the Else
                        ' branch filters on both values.
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            lNewWhereClause &= " WHERE qh.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            lNewWhereClause &= " WHERE qh.tID =" & wl_Title_TeamID
                        Else
                            lNewWhereClause &= " WHERE qh.tID =" & wl_Title_TeamID
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        ' Both at -1 means every quotation. Combinations that pass neither ElseIf
                        ' test, such as TeamID -1 with empID 3, also leave the clause empty.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lNewWhereClause = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            lNewWhereClause = " WHERE qh.tID =" & wl_Title_TeamID & " "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            lNewWhereClause = " WHERE qh.tID =" & wl_Title_TeamID
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID & " "
                        End If
                End Select
            Else
                ' Outside the Enterprise edition only a positive employee ID restricts rows, and
                ' the team is never filtered.
                If wl_Title_empID > 0 Then
                    lNewWhereClause = " WHERE qh.empID= " & wl_Title_empID & " "
                End If
            End If

            ' The employee/team filter is part of the base query's text, so it must be complete
            ' before the text goes to the condition builder.
            lQuery = " SELECT qh.qhno AS [Quotation No],qh.enqID AS [Lead No],qh.qhdate AS [Quotation Date], cus.cusName AS [Customer],qh.qhName AS [Name], Product.prodName AS [Product], Product.prodCode AS [Product Code], Brand.bndName AS [Brand], qd.qdModel AS [Model] ,qd.qdUnit AS [Unit], qd.qdDescription AS [Description], qd.qdRate AS [Rate], qd.qdQty AS [Quantity], qd.qdAmount AS [Amount],  T1.tName AS [Team], emp.empName AS [Created By]  FROM ((((((QuotationHeader AS qh LEFT JOIN QuotationDetails AS qd ON qh.qhID = qd.qhID) LEFT JOIN Enquiry ON Enquiry.enqID = qh.enqID) LEFT JOIN Product ON Product.prodID = qd.prodID)  LEFT JOIN Brand ON Brand.bndID = qd.bndID)  LEFT JOIN Customer As cus ON qh.cusID = cus.cusID) LEFT JOIN Employee As emp ON qh.empID = emp.empID) LEFT JOIN Team AS T1 ON T1.tID = qh.tID " & lNewWhereClause

            lCondition.BaseQuery = lQuery

            ' Three cases give a from-only, from-and-to, or to-only range on the quotation date;
            ' with neither picker checked, no date condition is added.
            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lCondition.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                lCondition.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                lCondition.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lCondition.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            ' The ORDER BY is appended only after the builder has produced its text, so the date
            ' conditions cannot end up after it.
            lQuery = lCondition.GetQuery

            lQuery &= " ORDER BY qhno ASC"

            Return lQuery

        Catch ex As Exception
            ' After the message box no Return follows, so the caller receives Nothing instead of a
            ' query.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' Reached only after an exception, because the Try block returns earlier; restores the
        ' normal cursor.
        Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Returns the tax-line query; it starts from QuotationTax, so each row is one tax entry, with
    ''' header, customer and team columns joined in.
    ''' </summary>
    Private Function wf_Query_1303() As String
        Cursor = Cursors.WaitCursor
        Dim lNewWhereClause As String = ""

        Dim lCondition As Object = New ClsConditionBuilder
        ' Used for Both Adding Condition, And Getting the Query.
        Dim lQuery As Object = String.Empty
        ' Used For Getting the Base Query And Completed Query.

        Try

            ' Uses the same caller rules as the product query, but every fragment starts with AND
            ' because it is appended after a query that already has a WHERE.
            If lg_Edition = enumEdition.Enterprise Then
                Select Case CallingFrm
                    Case "My"
                        lNewWhereClause = " AND qh.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lNewWhereClause &= " AND qh.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        lNewWhereClause = " AND qh.empID =" & wl_Title_empID & " "
                        If wl_Title_TeamID <> -1 Then
                            lNewWhereClause &= " AND qh.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            lNewWhereClause = " AND qh.tID =" & wl_Title_TeamID & " "
                        Else
                            lNewWhereClause = " AND qh.tID =" & wl_Title_TeamID
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID & " "
                        End If
                    Case "Adhoc"
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then
                            lNewWhereClause &= " AND qh.tID =" & wl_Title_TeamID
                        Else
                            lNewWhereClause &= " AND qh.tID =" & wl_Title_TeamID
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lNewWhereClause = ""
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            lNewWhereClause = " AND qh.tID =" & wl_Title_TeamID & " "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            lNewWhereClause = " AND qh.tID =" & wl_Title_TeamID
                            lNewWhereClause &= " AND qh.empID=" & wl_Title_empID & " "
                        End If
                End Select
            Else
                If wl_Title_empID > 0 Then
                    lNewWhereClause = " AND qh.empID= " & wl_Title_empID & " "
                End If
            End If

            ' Ending with WHERE 1=1 guarantees a WHERE clause exists, so the AND fragments added
            ' later stay valid even when no date condition is added.
            lQuery = "SELECT qh.qhNo AS [Quotation No], enq.enqID AS [Lead No], qh.qhDate AS [Quotation Date], cus.cusName AS [Customer], qh.qhName AS [Name], " & _
            " t.taxName AS [Tax Name], qt.qtaxTaxableItem AS [Taxable Items], qt.qtaxTaxableAmount AS [Taxable Amount], qt.qtaxPercentage AS [Percentage], " & _
            " qt.qtaxAmount AS [Amount], T1.tName AS [Team], emp.empName AS [Created By]  " & _
            " FROM (((((QuotationTax qt LEFT JOIN QuotationHeader qh ON qh.qhID =qt.qhID) LEFT JOIN Enquiry enq ON enq.enqID =qh.enqID) LEFT JOIN Customer cus ON cus.cusID =qh.cusID) " & _
            " LEFT JOIN Employee As emp ON qh.empID = emp.empID) LEFT JOIN Tax t ON t.taxID =qt.taxID)  LEFT JOIN Team AS T1 ON T1.tID = qh.tID " & _
            " WHERE 1=1 "
            lCondition.BaseQuery = lQuery

            If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                lCondition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If
            If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                lCondition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                lCondition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                lCondition.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If
            lQuery = lCondition.GetQuery
            ' The employee/team filter is appended after the builder's output and before the ORDER
            ' BY; unlike the product query, rows are sorted by quotation date.
            lQuery = lQuery & lNewWhereClause & " Order by qh.qhDate ASC"
            Return lQuery
        Catch ex As Exception
            ' As in the product query, an exception shows a message and the function returns
            ' Nothing.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Function

#End Region

#End Region

#Region "REPORT CRITERIA FORMS"

#End Region

#End Region

#End Region

End Class
