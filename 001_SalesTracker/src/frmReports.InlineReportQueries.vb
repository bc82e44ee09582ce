Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinToolbars
Imports CrystalDecisions.Shared
Imports CrystalDecisions.CrystalReports.Engine
Imports System.IO
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinSchedule
Imports ZipHelper
Imports System.Data.OleDb
Imports Infragistics.Documents.Excel
Imports Microsoft.Office.Interop

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Source"

#Region "Procedures"

    ''' <summary>
    ''' Fills ultragrdReports for the node currently selected in tvReports. The node's Tag picks one
    ''' hard-coded SQL statement. Most lead and quotation reports then add a scope fragment chosen
    ''' by CallingFrm and hand the text to a ClsConditionBuilder as BaseQuery. They add inclusive
    ''' date conditions from dtpFromDate and dtpToDate, read GetQuery, append ORDER BY, and bind the
    ''' result of clsDataStore.Access.FillStatement as the grid's DataSource. Master-data lists such
    ''' as lookups, products, customers, employees, teams, taxes and team members skip the scope and
    ''' date steps. Several lead reports then format grid column 19 by position after binding.
    ''' </summary>
    Private Sub wp_Query_2()
        ' One Try wraps the whole dispatch, so a failure in any branch ends the method at the
        ' single Catch and no later branch runs.
        Try


            ' The node's Tag is read as text and matched against the string form of each number
            ' below, so a Tag of "8" selects the leads report. If no node is selected, reading Tag
            ' throws. The Catch at the end shows that as a message box, and the grid keeps its
            ' previous rows.
            Dim Str_Temp1 As String = CType(tvReports.SelectedNode.Tag, String)
            ' Each Case label is built with CType(n, String), so it is plain digit text such as
            ' "29", and a Tag only matches when its text form is exactly those digits. The labels
            ' are not in numeric order: 29 follows 10, and 30 and 31 follow 19. That does not
            ' matter, because no two labels share a value and only the first matching branch runs.
            Select Case Str_Temp1
                ' Tag "2" lists the user-defined lookup values, one row per usrChild entry with
                ' its parent's name as Type, sorted by parent name and then child name. The INNER
                ' JOIN drops any child whose usrpID has no usrParent row.
                Case CType(2, String)
                    ' The edition decides which usrParent groups are hidden from the lookup list.
                    ' Editions 1 and 6 also hide group 2 and have no IsActive column. Edition 4
                    ' hides only groups 13 and 14, and any other edition lists every group.
                    Select Case lg_Edition
                        ' These editions get a two-column grid with Type and Name. Every other
                        ' branch adds a third IsActive column, so anything that reads this grid by
                        ' column position sees a layout that depends on lg_Edition.
                        Case 1, 6 'Normal
                            ' The NOT IN list works on usrParent.usrpID, so a parent group whose
                            ' ID is not in the list shows up for these editions without any code
                            ' change.
                            Dim str_sql2 As String = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name] FROM usrChild " & _
                                                            " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                                            " WHERE usrParent.usrpID NOT IN(1,2,3,5,6,7,8,13,14,15,16)" & _
                                                            " ORDER BY usrpName,usrcName "
                            ' Binding replaces the previous report's rows and columns in one step.
                            ' The column headers come from the AS aliases in the statement.
                            Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql2)

                        ' Edition 2 excludes the same parent IDs as editions 1 and 6 except 2, so
                        ' group 2 and its children appear here, and IsActive is added.
                        Case 2 'only comps
                            ' IsActive is usrChild.usrcIsActive, the child value's own flag.
                            ' Inactive values are still listed, so the grid shows both states side
                            ' by side.
                            Dim str_sql2 As String = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                                           " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                                           " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16)" & _
                                                           " ORDER BY usrpName,usrcName "
                            ' Same binding step as the other editions. Only the statement text
                            ' differs between branches.
                            Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql2)

                        ' This query is identical to the one for edition 2, so a change to either
                        ' list has to be made in both.
                        Case 3
                            Dim str_sql2 As String = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                                           " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                                           " WHERE usrParent.usrpID NOT IN(1,3,5,6,7,8,13,14,15,16)" & _
                                                           " ORDER BY usrpName,usrcName "
                            ' Binding works the same way as for edition 2. The statement text
                            ' above is what a change has to keep in step with that branch.
                            Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql2)
                        ' Edition 4 excludes only parent IDs 13 and 14. Groups 1 to 12, 15 and 16,
                        ' and any other ID, are listed along with IsActive.
                        Case 4
                            Dim str_sql2 As String = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                                           " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                                           " WHERE usrParent.usrpID NOT IN(13,14)" & _
                                                           " ORDER BY usrpName,usrcName "
                            ' The sort is by parent name, then child name, as in every branch, so
                            ' the groups appear alphabetically rather than by ID.
                            Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql2)

                        ' Case Else covers editions 5 and 7 and any other lg_Edition value. Its
                        ' statement has no WHERE, so every child that has a parent row is listed.
                        Case Else
                            Dim str_sql2 As String = " SELECT usrParent.usrpName as [Type], usrChild.usrcName as [Name],usrChild.usrcIsActive AS [IsActive] FROM usrChild " & _
                                                           " INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpId " & _
                                                           " ORDER BY usrpName, usrcName "
                            ' The ORDER BY text here has a space after the comma, unlike the other
                            ' branches. The sort order is the same.
                            Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql2)

                    End Select

                ' Tag "3" lists every product, active or not, sorted by product name. There is no
                ' scope or date condition.
                Case CType(3, String)
                    ' Product type is left-joined, so a product with no type still appears with a
                    ' blank Type.
                    Dim str_sql1 As String = " SELECT prod.prodName as [Name], uc.usrcName AS [Type], prod.prodCode as [Code], prod.prodHSNCode AS [HSN Code], " & _
                        " prod.prodPrice as [Price], prod.prodDescription as [Description], prod.prodIsActive AS IsActive FROM Product prod LEFT JOIN usrChild uc ON uc.usrcID = prod.prodType_usrcID " & _
                        " ORDER BY prod.prodName "
                    ' The IsActive alias has no brackets here, unlike the other aliases, but the
                    ' grid header still reads IsActive, because the alias is a single word.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "4" lists every customer sorted by name. There is no scope or date
                ' condition, so CallingFrm and the pickers make no difference to this list.
                Case CType(4, String)

                    ' usrChild is joined twice under different aliases, once for region and once
                    ' for customer type. Both joins are left joins, so a customer missing either
                    ' value is still listed. Each join is wrapped in parentheses so the next join
                    ' applies to the combined result, and that nesting must be kept when a join is
                    ' added.
                    Dim str_sql1 As String = "SELECT Customer.cusName AS [Name],Customer.cusContactPerson as [Contact Person], " & _
                        " Customer.cusAddress AS [Address], " & _
                                " Customer.cusEmail AS [Email], Customer.cusWebsite AS [Website], Customer.cusTax AS [Tax No], Customer.cusTelNo AS [Telephone], Customer.cusMobileNo AS [Mobile No], Customer.cusFaxNo AS [Fax No], " & _
                                " Region.usrcName as [Region], " & _
                                " CustomerType.usrcName as [Customer Type],Customer.cusRemarks AS [Notes],cusIsActive AS IsActive FROM (Customer LEFT JOIN usrChild AS Region ON Customer.cusRegion_usrcID = Region.usrcID) " & _
                                " LEFT JOIN usrChild AS CustomerType ON Customer.cusType_usrcID = CustomerType.usrcID ORDER BY Customer.cusName"
                    ' Active and inactive customers are both included. The IsActive column lets
                    ' the grid's own row filter separate them when filtering is switched on from
                    ' the menu.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "5" lists every employee sorted by name, active and inactive. The profile
                ' name and the designation are resolved through the two left joins.
                Case CType(5, String)
                    ' Profile and designation are both left joins, so an employee without either
                    ' still appears.
                    Dim str_sql1 As String = "SELECT Employee.empName AS Name, Employee.empAddress AS Address, " & _
                        " Employee.empTelNo AS Telephone,empMobileNo AS [Mobile], Employee.empEmail AS Email, ucDesignation.usrcName AS [Designation], " & _
                        " Employee.empMonthlyTarget AS [Monthly Target], " & _
                        " empJoinDate AS [Joining Date],empLeaveDate AS [Leaving Date], empLoginID as [Login Name], Profile.profName AS Profile,empRemarks AS [Notes],empIsActive AS [IsActive] FROM " & _
                        "(Employee LEFT JOIN Profile ON Employee.profID = Profile.profID) " & _
                        "LEFT JOIN usrChild AS ucDesignation ON Employee.empDesignation_usrcID= ucDesignation.usrcID " & _
                        "ORDER BY Employee.empName"
                    ' No scope or date condition is applied, so "My" and "Organization" windows
                    ' show the same employee list.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "6" lists every team sorted by name. Its owner comes from Team.empID rather
                ' than from TeamEmployee membership, so the owner need not be a member.
                Case CType(6, String)
                    ' The owner and type joins are left joins, so a team with no owner or type is
                    ' still listed.
                    Dim str_sql1 As String = " SELECT Team.tName As [Team Name], ucType.usrcName AS [Type], Team.tCreatedDate As [Created On]," & _
                        " Employee.empName As Owner, tRemarks AS [Notes],tIsActive AS [IsActive] FROM (Team LEFT JOIN Employee ON Team.empID = Employee.empID) " & _
                        " LEFT JOIN usrChild AS ucType ON ucType.usrcID= Team.tType_usrcID " & _
                        " ORDER BY Team.tName "
                    ' As with the other master lists, there is no date range and no CallingFrm
                    ' scope.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "7" assigns nothing, so the grid keeps whatever the previous report loaded.
                Case CType(7, String)

                ' Tag "33" shows how long each employee has gone without signing in, one row per
                ' Employee row.
                Case CType(33, String)
                    ' str_cd is joined between GetQuery's output and ORDER BY. Any fragment placed
                    ' in it later would need its own leading WHERE or AND.
                    Dim str_cd As String = ""
                    Dim coditionBuilder As New ClsConditionBuilder
                    ' The day count is worked out in SQL by datediffformat, between
                    ' empLastLoginDate and the value from ClsValueParser.GetdbDate(). Ordering by
                    ' last login ascending puts the employees idle longest at the top.
                    Dim str_sql1 As String = "SELECT empName AS [Employee Name], empLastLoginDate AS [Last Login Date]," & _
                        ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "empLastLoginDate", ClsValueParser.GetdbDate()) & " AS [No. of Days] " & _
                         " FROM Employee"
                    ' No conditions are added to this builder and str_cd stays empty, so every
                    ' employee is listed. The date pickers and the My/Organization scope have no
                    ' effect on this report.
                    coditionBuilder.BaseQuery = str_sql1
                    ' GetQuery is read before ORDER BY is appended, so whatever text the builder
                    ' returns stays ahead of the sort clause.
                    str_sql1 = coditionBuilder.GetQuery
                    ' Example: with str_cd empty, the statement ends in "FROM Employee Order by
                    ' empLastLoginDate ASC" after whatever GetQuery returns for the base query.
                    str_sql1 = str_sql1 & str_cd & " Order by empLastLoginDate ASC"
                    ' The grid columns are Employee Name, Last Login Date and No. of Days, in that
                    ' order. The day count comes from the SQL expression, not from the grid.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "8" is the full lead list. It includes every lead whatever its status, one
                ' row per lead and team membership, optionally scoped by CallingFrm and ranged on
                ' the lead date.
                Case CType(8, String)
                    ' strConditPHead holds the scope fragment appended directly after the last
                    ' join. Left empty, it applies no scope.
                    Dim strConditPHead As String = ""
                    Dim coditionBuilder As New ClsConditionBuilder
                    ' str_sql1 is assigned only after the scope has been chosen, because the scope
                    ' fragment is concatenated into the statement text.
                    Dim str_sql1 As String = String.Empty
                    ' lg_Edition decides where the scope IDs come from. Edition 5 uses this
                    ' window's wl_Title_empID and wl_Title_TeamID. Every other edition uses
                    ' ObjectForm.gl_EmpID.
                    If lg_Edition = 5 Then
                        ' In this edition the scope comes from the title employee and team IDs,
                        ' not from the signed-in employee. "Coordinator" filters exactly like
                        ' "My". A CallingFrm value not listed here leaves strConditPHead empty, so
                        ' every lead is returned.
                        Dim CheckFlag As String = Me.CallingFrm
                        ' CheckFlag is compared with the exact literals below. A value such as
                        ' "Adhoc" matches none of them and keeps the empty fragment.
                        Select Case CheckFlag
                            ' Example: with wl_Title_empID = 12 the fragment is " WHERE
                            ' Enquiry.empID =12", which keeps only leads assigned to employee 12.
                            Case "My"
                                strConditPHead = " WHERE Enquiry.empID =" & Me.wl_Title_empID
                            ' The text is identical to the "My" branch, so a Coordinator window
                            ' with the same title employee shows exactly the same leads.
                            Case "Coordinator"
                                strConditPHead = " WHERE Enquiry.empID =" & Me.wl_Title_empID
                            ' "Team" filters on Enquiry.tID, the team stored on the lead itself.
                            ' The Team column in the result comes from the assigned employee's
                            ' TeamEmployee rows, so the filter and the column can name different
                            ' teams.
                            Case "Team"
                                ' An employee ID of 0 means the whole team. Any other value
                                ' requires both the team and the employee to match.
                                If wl_Title_empID = 0 Then
                                    ' Example: team 3 with employee 0 gives " WHERE Enquiry.tID
                                    ' =3". If wl_Title_TeamID is also 0, the fragment becomes "
                                    ' WHERE Enquiry.tID =0", which keeps only leads stored with
                                    ' team 0.
                                    strConditPHead = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID
                                Else
                                    ' The team term is written first and the employee term is
                                    ' appended on the next line, so both conditions end up in one
                                    ' WHERE.
                                    strConditPHead = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID
                                    ' Example: team 3 and employee 7 give " WHERE Enquiry.tID =3
                                    ' AND Enquiry.empID=7". A lead by employee 7 that is stored
                                    ' under another team is excluded.
                                    strConditPHead = strConditPHead & " AND Enquiry.empID=" & Me.wl_Title_empID
                                End If

                            ' Unlike "Team", this branch can drop the WHERE entirely, so an
                            ' Organization window with no title IDs lists every lead.
                            Case "Organization"
                                ' Zero for both IDs gives no filter at all. Zero for the employee
                                ' alone limits the list to the team. Otherwise both must match, as
                                ' in the "Team" case.
                                If wl_Title_empID = 0 And wl_Title_TeamID = 0 Then
                                    ' With both IDs at 0 the fragment is empty. The statement then
                                    ' has no WHERE of its own before the date conditions.
                                    strConditPHead = ""
                                ElseIf wl_Title_empID = 0 Then
                                    ' Example: team 4 with employee 0 gives " WHERE Enquiry.tID
                                    ' =4", which lists every lead stored under team 4 whoever it
                                    ' is assigned to.
                                    strConditPHead = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID
                                Else
                                    ' This branch is reached whenever wl_Title_empID is not 0,
                                    ' even if wl_Title_TeamID is 0. In that case the team term is
                                    ' "Enquiry.tID =0".
                                    strConditPHead = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID
                                    ' Example: team 4 and employee 9 give " WHERE Enquiry.tID =4
                                    ' AND Enquiry.empID=9".
                                    strConditPHead = strConditPHead & " AND Enquiry.empID=" & Me.wl_Title_empID
                                End If
                        End Select
                    Else
                        ' Outside edition 5 only "My" and "Organization" are recognised here. Any
                        ' other CallingFrm value also leaves the fragment empty and lists every
                        ' lead.
                        Dim CheckFlag As String = Me.CallingFrm
                        Select Case CheckFlag
                            Case "My"
                                ' Example: gl_EmpID = 5 gives " WHERE Enquiry.empID= 5 ". The
                                ' trailing space keeps the appended text apart from what follows.
                                strConditPHead = " WHERE Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                            Case "Organization"
                                ' The branch assigns the same empty string the variable already
                                ' holds, so "Organization" gives the same result as an unmatched
                                ' value.
                                strConditPHead = ""
                        End Select
                    End If

                    ' The scope fragment starts with WHERE because this base query has no WHERE of
                    ' its own. The date conditions added through the builder come after it.
                    ' TeamEmployee is joined on the lead's employee, so a lead whose employee
                    ' belongs to two teams appears twice, once per team. An employee in no team
                    ' gives a blank Team.
                    str_sql1 = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], Enquiry.enqTime AS [Lead Time], " & _
                        " Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], Priority.usrcName AS [Priority], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], " & _
                        " Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], T1.tName AS [Team], Stage.usrcName AS [Lead Stage] FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & strConditPHead

                    ' BaseQuery receives the full statement, including any scope fragment, so the
                    ' builder's date conditions are added after the scope text.
                    coditionBuilder.BaseQuery = str_sql1
                    ' Both ends of the range are inclusive: From uses >= and To uses <=. An
                    ' unchecked picker leaves that end open, and with neither checked no date
                    ' condition is added. This report ranges on enqDate, the Lead Date column.
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        ' Only From is checked, so there is one condition: enqDate at or after the
                        ' From value. Example: From 1 March lists every lead dated 1 March or
                        ' later.
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        ' With both pickers checked, two conditions on enqDate are added. Example:
                        ' From 1 March and To 31 March keep leads dated 1 to 31 March inclusive.
                        ' With From later than To, no lead matches.
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        ' Only To is checked, so the list holds leads dated up to and including
                        ' the To value, with no lower bound.
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' GetQuery returns the combined statement. ORDER BY has to follow it, because
                    ' every condition must come before the sort clause.
                    str_sql1 = coditionBuilder.GetQuery
                    ' Rows are sorted by lead number. A lead repeated for several team memberships
                    ' appears on adjacent rows.
                    str_sql1 = str_sql1 & " Order by EnqID ASC"
                    ' If the statement fails, the exception goes to the Catch and the column
                    ' format below is not applied.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)
                    ' Column 19 is chosen by position, not by name. In this select list it is Next
                    ' Follow Up Time, counting Lead No as 0. Adding or removing any column before
                    ' it moves this format onto another column. The format shows the date followed
                    ' by a 12-hour time with AM/PM, so a stored time of 14:05:09 shows its time
                    ' part as 02:05:09 PM.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(19).Format = "dd/MM/yyyy hh:mm:ss tt"

                ' Tag "9" lists follow-up records, one row per follow-up and per team of the
                ' employee who recorded it, ranged on the follow-up date.
                Case CType(9, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql1 As String = String.Empty
                    ' strCondit stays empty for any CallingFrm other than "My" and "Organization",
                    ' in every edition. "Team", "Coordinator" and "Adhoc" windows therefore list
                    ' all follow-ups here.
                    Dim strCondit As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' "My" keeps follow-ups on leads assigned to the signed-in employee,
                            ' whoever recorded the follow-up. The Assigned To column still shows
                            ' Followup.empID, so it can name someone else.
                            strCondit = " WHERE Followup.enqID In (SELECT enqid FROM Enquiry WHERE Empid =" & ObjectForm.gl_EmpID & ") "
                        ' Same empty fragment as an unmatched CallingFrm value, so the whole
                        ' follow-up table is listed.
                        Case "Organization"
                            strCondit = ""
                    End Select

                    ' Lead fields come through the left join on Followup.enqID, so a follow-up
                    ' whose lead is missing still appears with blank lead columns unless "My" is
                    ' in force. The Team column comes from the memberships of Followup.empID, not
                    ' of the lead's employee.
                    str_sql1 = "SELECT Followup.enqID AS [Lead No], Customer.cusName AS [Customer], Enquiry.enqName AS [Name],enqAddress AS [Address],enqTelephone AS [Telephone],enqMoblie AS [Mobile],enqEmail AS [Email], " & _
                    " Region.usrcName AS Region, Followup.fupDate AS [Follow Up Date], Followup.fupTime AS [Follow Up Time], FollowupType.usrcName AS [Follow Up Type], " & _
                    " Followup.fupRemarks AS [Follow Up Notes], " & _
                    " Followup.fupNextDate AS [Next Follow Up Date], Followup.fupNextTime AS [Next Follow Up Time], " & _
                    " Followup.fupNextRemarks AS [Next Follow Up Notes],Employee.empName AS [Assigned To], " & _
                    " T1.tName AS [Team] " & _
                    " FROM ((((((Followup LEFT JOIN Employee ON Followup.empID = Employee.empID) " & _
                    " LEFT JOIN Enquiry ON Followup.enqID = Enquiry.enqID) " & _
                    " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                    " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS FollowupType ON Followup.fupType_usrcID = FollowupType.usrcID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Followup.empID) " & _
                    " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & strCondit


                    ' The base query already ends with the scope fragment, if any, and the
                    ' builder's date conditions come after it.
                    coditionBuilder.BaseQuery = str_sql1

                    ' Ranged on fupDate, the follow-up's own date, not on the lead date. Both ends
                    ' are inclusive.
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("fupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        ' Example: From 1 March and To 31 March keep follow-ups whose fupDate
                        ' falls in March, whatever the date of the lead itself.
                        coditionBuilder.Add("fupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("fupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("fupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql1 = coditionBuilder.GetQuery
                    ' Rows are sorted by lead number only, so follow-ups of one lead sit together,
                    ' but their order among themselves is left to the database.
                    str_sql1 = str_sql1 & " ORDER BY Followup.enqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "10" lists closed leads, meaning every lead whose status ID is not 0. There
                ' is one row per lead and team membership, with closure, reason and payment
                ' columns.
                Case CType(10, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql1 As String = String.Empty
                    ' strcondit is appended after the status test. For "My" with gl_EmpID 5, the
                    ' statement ends "<>0   AND Employee.empID=5 ".
                    Dim strcondit As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' This fragment starts with AND because the base query ends with its
                            ' own WHERE on status. It compares Employee.empID, which comes from
                            ' the left join on Enquiry.empID, so a lead whose employee row is
                            ' missing drops out under "My".
                            strcondit = "  AND Employee.empID=" & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            ' An empty fragment leaves only the status test, so every closed lead
                            ' of every employee is listed.
                            strcondit = ""
                    End Select

                    ' enqStatus_syscID<>0 keeps every status except 0, and the open-lead reports
                    ' (tags 15, 23, 25, 27, 28) take only status 0. A lead with a null status
                    ' satisfies neither comparison, so it appears in neither set.
                    str_sql1 = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                    " Enquiry.enqTime AS [Lead Time], Customer.cusName AS [Customer],Enquiry.enqName AS [Name]," & _
                    " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                    " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],  " & _
                    " CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " & _
                    " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Closure Date],enqRefferredby AS [Referred By], " & _
                    " Enquiry.enqStatusRemarks AS [Closure Notes], Employee.empName AS [Assigned To], T1.tName AS [Team], " & _
                    " Enquiry.enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount], " & _
                    " Enquiry.enqIncentive AS Incentive, Region.usrcName AS Region, " & _
                    " Enquiry.enqPaymentDate AS [Payment Date], " & _
                    " [Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name], " & _
                    " Enquiry.enqChequeNo AS [Cheque Number], Enquiry.enqAmountPaid AS [Amount Paid], " & _
                    " Enquiry.enqPaymentRemark AS [Payment Notes]" & _
                    " FROM (((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID)  LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                    " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                    " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                    " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                    " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " & _
                    " LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID) " & _
                    " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                    " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                    " WHERE Enquiry.enqStatus_syscID<>0 " & strcondit
                    ' The statement passed in already has its WHERE, so the builder's date
                    ' conditions are added to an existing filter rather than starting one.
                    coditionBuilder.BaseQuery = str_sql1

                    'Filtering by period is as follows:-
                    'Status change date(Closure Date/Won/Payment Date)
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        ' A comparison against a null enqStatusDate is never true. As soon as
                        ' either picker is checked, closures with no status date disappear from
                        ' the list.
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        ' Example: From 1 April and To 30 April keep leads whose status date lies
                        ' in April, however old the lead itself is.
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql1 = coditionBuilder.GetQuery
                    ' Rows are sorted by lead number. The closure date plays no part in the order.
                    str_sql1 = str_sql1 & " ORDER BY Enquiry.enqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql1)

                ' Tag "29" lists every lead product line with its lead's contact details and
                ' closure name.
                Case CType(29, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim strCondit As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' The "My" filter tests Enquiry, which is reached by a left join from
                            ' EnquiryProduct. Product lines with no matching lead are kept under
                            ' "Organization" but dropped under "My".
                            strCondit = " WHERE Enquiry.empID =" & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            ' With no scope, every product line is listed, including lines whose
                            ' lead is missing. Those lines have blank lead columns.
                            strCondit = ""
                    End Select

                    ' Each row is a product line, so a lead with three lines gives three rows.
                    ' There is no status filter, so lines of open and closed leads both appear.
                    ' When a date is checked, the range is on enqStatusDate, which excludes lines
                    ' whose lead has no status date.
                    Dim str_sql As String = " SELECT Enquiry.enqID AS [Lead No], Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                     " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                     " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],  " & _
                     " CusType.usrcName AS [Customer Type],Product.prodName AS [Product Name], Brand.bndName AS [Brand], EnquiryProduct.epModel AS [Model], EnquiryProduct.epRate AS Rate, EnquiryProduct.epQuantity AS Qty, " & _
                     " EnquiryProduct.epAmount AS Amount, Enquiry.enqStatusDate AS [Closure Date], " & _
                     " Region.usrcName AS Region,Source.usrcName AS [Source],enqRefferredby AS [Referred By],sysChild.syscName AS Closure " & _
                     " FROM (((((((EnquiryProduct LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID) " & _
                     " LEFT JOIN Brand ON EnquiryProduct.bndID = Brand.bndID) " & _
                     " LEFT JOIN Enquiry ON EnquiryProduct.enqID = Enquiry.enqID) " & _
                     " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID)" & _
                     " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                     " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                     " LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID " & strCondit
                    ' The base query may end with the "My" fragment. The builder's conditions on
                    ' enqStatusDate follow it.
                    coditionBuilder.BaseQuery = str_sql

                    'Filtering by period is as follows:-
                    'Status change date(Closure Date/Won/Payment Date)
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        ' With both pickers checked, a product line is kept only if its lead's
                        ' enqStatusDate falls between the two values inclusive.
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    ' Rows are sorted by lead number, so all lines of one lead are adjacent.
                    str_sql = str_sql & " ORDER BY Enquiry.enqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "11" lists the order product lines of leads with status 1, ranged on the
                ' status date, which the grid labels Won Date.
                Case CType(11, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' AND because the base query ends with WHERE on status 1. Each row is
                            ' one OrderProduct line, not one lead.
                            Str_Condition = " AND Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' The inner parenthesised join attaches Region and Source to Enquiry before
                    ' Enquiry joins OrderProduct. The status test on the left-joined Enquiry also
                    ' removes order lines with no matching lead, since their status is null.
                    Dim str_sql As String = " SELECT Enquiry.enqID AS [Lead No],Customer.cusName AS [Customer], Enquiry.enqName AS [Name], Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],  " & _
                        " CusType.usrcName AS [Customer Type],Product.prodName AS [Product Name], Brand.bndName AS [Brand], OrderProduct.opModel AS [Model], OrderProduct.opRate AS Rate, OrderProduct.opQuantity AS Qty, " & _
                        " OrderProduct.opAmount AS Amount,Enquiry.enqStatusDate AS [Won Date], Region.usrcName AS Region,Source.usrcName AS [Source],enqRefferredby AS [Referred By], Emp.empName AS [Assigned To], T1.tName AS [Team] " & _
                        " FROM (((((((OrderProduct LEFT JOIN Product ON OrderProduct.prodID = Product.prodID) " & _
                        " LEFT JOIN Brand ON OrderProduct.bndID = Brand.bndID) " & _
                        " LEFT JOIN ((Enquiry  LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) ON OrderProduct.enqID = Enquiry.enqID) LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                        " LEFT JOIN Employee AS Emp ON Enquiry.empID = Emp.empID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                        " WHERE Enquiry.enqStatus_syscID=1 " & Str_Condition
                    ' The builder's date conditions are added after the status test and any "My"
                    ' fragment already in the statement.
                    coditionBuilder.BaseQuery = str_sql

                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        ' Example: two order lines on a lead whose employee belongs to two teams
                        ' give four rows, each pair differing only in Team.
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    str_sql = str_sql & " ORDER BY Enquiry.enqID ASC"
                    ' Rows are sorted by lead number, so every line of one lead is grouped
                    ' together.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "12" lists lead attachments ranged on the attachment's own date, with the
                ' highest lead number first.
                Case CType(12, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' WHERE because the base query has none. The Customer column here is
                            ' Enquiry.enqName, not Customer.cusName. Attachments whose lead is
                            ' missing drop out under "My".
                            Str_Condition = " WHERE Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' The Team column comes from the lead's employee. An attachment appears once
                    ' per team of that employee, and with a blank team when the employee is in
                    ' none.
                    Dim str_sql As String = "SELECT EnquiryAttachment.enqID AS [Lead No],enqName AS [Customer], EnquiryAttachment.eaFileName AS [File Name], " & _
                        " EnquiryAttachment.eaDate As [Date], usrChild.usrcName As [File Type], EnquiryAttachment.eaRemarks AS [Notes],T1.tName AS [Team] " & _
                        " FROM (((EnquiryAttachment LEFT JOIN Enquiry ON EnquiryAttachment.enqID = Enquiry.enqID) LEFT JOIN usrChild ON EnquiryAttachment.eaType_usrcID = usrChild.usrcID) " & _
                        " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & Str_Condition

                    ' The builder receives the statement after any "My" WHERE, so its eaDate
                    ' conditions follow that scope.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 June and To 30 June keep attachments dated in June,
                        ' whatever the date of the lead they belong to.
                        coditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("eaDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    ' The descending sort puts the highest lead number first. Attachments of one
                    ' lead are not sorted any further.
                    str_sql = str_sql & " order by EnquiryAttachment.enqID desc"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "13" lists lead links ranged on the link date. There is no team join, so
                ' team membership does not multiply the rows.
                Case CType(13, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    ' Links have no My/Organization scope, so every user sees all links. They are
                    ' listed newest lead number first, like attachments and FTP files.
                    Dim str_sql As String = "SELECT EnquiryLink.enqID AS [Lead No],enqName AS [Customer], EnquiryLink.elFilePath AS [File Path], EnquiryLink.elFileName AS [File Name], " & _
                        " EnquiryLink.elDate AS [Date], usrChild.usrcName AS [File Type], EnquiryLink.elRemarks AS [Remarks] FROM (EnquiryLink LEFT JOIN Enquiry ON EnquiryLink.enqID = Enquiry.enqID) " & _
                        " LEFT JOIN usrChild ON EnquiryLink.elType_usrcID = usrChild.usrcID "

                    ' The base query has no WHERE, so the elDate conditions from the builder are
                    ' the only filter on this report.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("elDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("elDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 June and To 30 June keep links dated in June, whatever
                        ' the lead's own date.
                        coditionBuilder.Add("elDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("elDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    str_sql = str_sql & " order by EnquiryLink.enqID desc"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "14" lists lead product lines with product code and description. The range
                ' is on the lead date, not on the status date used by tag 29.
                Case CType(14, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' WHERE because the base query has none. The scope tests the lead's
                            ' employee, so product lines with no lead are dropped under "My".
                            Str_Condition = " WHERE Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' The RIGHT JOIN keeps every product line, including lines whose enqID has no
                    ' lead. Leads without product lines do not appear. The range uses the lead's
                    ' enqDate, so lines with no lead drop out once either picker is checked.
                    Dim str_sql As String = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Date], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], Product.prodName AS [Product Name], Brand.bndName AS [Brand], " & _
                        " EnquiryProduct.epModel AS [Model],Product.Prodcode as [Product Code],ProdDescription as [Description], " & _
                        " EnquiryProduct.epRate AS Rate, EnquiryProduct.epQuantity AS Qty, " & _
                        " EnquiryProduct.epAmount AS Amount, Region.usrcName AS Region,Source.usrcName AS [Source], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone], Enquiry.enqMoblie AS [Mobile],Emp.empName AS [Assigned To], T1.tName AS [Team] " & _
                        " FROM ((((((((Enquiry RIGHT JOIN EnquiryProduct ON Enquiry.enqID = EnquiryProduct.enqID) " & _
                        " LEFT JOIN Product ON EnquiryProduct.prodID = Product.prodID) " & _
                        " LEFT JOIN Brand ON EnquiryProduct.bndID = Brand.bndID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN Employee AS Emp ON Enquiry.empID = Emp.empID) " & _
                        " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & Str_Condition

                    ' The builder receives the statement after any "My" WHERE. Its enqDate
                    ' conditions follow.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 May and To 31 May keep product lines whose lead is dated
                        ' in May.
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    ' Rows are sorted by lead number. Lines with no lead have a null Lead No, so
                    ' they group together under that null value.
                    str_sql = str_sql & " ORDER BY Enquiry.enqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "15" lists open leads, with status 0, whose next follow-up is due today or
                ' later or has no date, earliest due first.
                Case CType(15, String)

                    Dim str_sql As String = String.Empty
                    Dim coditionBuilder As New ClsConditionBuilder
                    ' nextFupBuilder is used only to render one condition. Its GetQuery output is
                    ' wrapped and spliced into the main statement.
                    Dim nextFupBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    ' Only "My" narrows the list. Any other CallingFrm value lists every open
                    ' lead.
                    Select Case CheckFlag
                        Case "My"
                            ' This fragment has no leading space. It still reads correctly only
                            ' because the base query ends in "=0" followed by two spaces. Keep
                            ' that spacing if the base query changes.
                            Str_Condition = "AND Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                    " Enquiry.enqTime AS [Lead Time], Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                    " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                    " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                    " Source.usrcName AS [Source], Priority.usrcName AS [Priority], Enquiry.enqRefferredBy AS [Refferred By], Enquiry.enqAmount AS [Amount], " & _
                    " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                    " Enquiry.enqRemindOn AS [Remind On], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                    " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], " & _
                    " T1.tName AS [Team], Stage.usrcName as [Lead Stage] " & _
                    " FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                    " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                    " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                    " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                    " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                    " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                    " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                    " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                    " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                    " WHERE Enquiry.enqStatus_syscID=0  " & Str_Condition


                    ' coditionBuilder receives no Add calls here, so GetQuery is read from the
                    ' base query alone before the follow-up clause is appended.
                    coditionBuilder.BaseQuery = str_sql
                    str_sql = coditionBuilder.GetQuery
                    ' Its output is spliced in as a condition rather than run as a query. Now.Date
                    ' is today at midnight, so a follow-up due earlier today still counts, while
                    ' overdue follow-ups are left out. The date pickers play no part in this
                    ' report.
                    nextFupBuilder.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                    Dim str_conditA As String = nextFupBuilder.GetQuery
                    ' The parentheses keep the Or inside this one clause. Without them, AND binds
                    ' tighter, so "... AND date >= today Or date Is Null" would let in every lead
                    ' with a null next date, whatever its status or employee.
                    str_conditA = " AND (" & str_conditA & " Or Enquiry.enqNextFupDate Is Null) "
                    ' This clause must be appended after coditionBuilder.GetQuery and before ORDER
                    ' BY. It starts with AND and relies on the WHERE already in the base query.
                    str_sql = str_sql & str_conditA & " ORDER BY Enquiry.enqNextFupDate ASC"
                    ' Example: on a run dated 10 June, leads with a next date of 10 June or 12
                    ' June are listed, one dated 9 June is not, and one with no next date is
                    ' listed.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "24" lists open leads that have no next follow-up date, the same rows tag 15
                ' takes through its Is Null branch.
                Case CType(24, String)
                    Dim str_sql As String = String.Empty
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Open leads that have no next follow-up date at all. No date
                            ' condition is added, so the pickers are ignored.
                            Str_Condition = " AND Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' Both filters, status 0 and a null next date, are inside the base query, so
                    ' the "My" fragment after them starts with AND.
                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], Enquiry.enqTime AS [Lead Time], Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], Priority.usrcName AS [Priority], Enquiry.enqRefferredBy AS [Refferred By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To],T1.tName AS [Team], Stage.usrcName as [Lead Stage] FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                        " WHERE Enquiry.enqStatus_syscID=0 AND Enquiry.enqNextFupDate Is Null " & Str_Condition


                    coditionBuilder.BaseQuery = str_sql
                    ' With no Add calls, GetQuery works on the base query alone. Its output is
                    ' then given the ORDER BY.
                    str_sql = coditionBuilder.GetQuery
                    ' Every row here has a null enqNextFupDate, so this ORDER BY cannot tell them
                    ' apart, and the rows come in whatever order the database returns equal keys.
                    str_sql = str_sql & " ORDER BY Enquiry.enqNextFupDate ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "16" lists every tax definition with its percentage, fixed amount and add or
                ' deduct flag.
                Case CType(16, String)
                    ' There is no ORDER BY, so rows come in whatever order the database returns
                    ' them. There is also no scope or date filter.
                    Dim str_sql As String = "SELECT taxName AS [Tax Name],taxPercentage AS [Percentage (%)],TaxAmount AS [Amount], taxAddDeduct AS [Add/Deduct], taxIsActive AS [IsActive] FROM Tax"
                    ' Both active and inactive taxes are listed. The IsActive column carries the
                    ' flag.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "17" lists quotation headers, ranged on the quotation date and sorted by
                ' quotation number.
                Case CType(17, String)

                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' WHERE because the base query has none. The filter is on the lead's
                            ' employee, so quotations not linked to a lead are dropped under "My".
                            Str_Condition = " WHERE Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' Lead No comes from QuotationHeader.enqid, so it shows the stored lead number
                    ' even when no Enquiry row matches. Such a quotation then has a blank Assigned
                    ' To and Team.
                    Dim str_sql As String = "SELECT qhno AS [Quotation No],QuotationHeader.enqid AS [Lead No],qhdate AS [Quotation Date], qhName AS [Name],qhgrossamount AS [Gross Amount],qhtaxamount AS [Tax Amount], qhnetamount AS [Net Amount]," & _
                        "Employee.empName AS [Assigned To], T1.tName AS [Team] " & _
                        " FROM (((QuotationHeader LEFT JOIN Enquiry ON QuotationHeader.enqID = Enquiry.enqID)" & _
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & Str_Condition


                    ' The base query ends with any "My" WHERE. The qhdate conditions from the
                    ' builder come after it.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 July and To 31 July keep quotations dated in July,
                        ' whatever the date of their lead.
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If

                    ' The date conditions and ORDER BY are joined in one expression. The scope
                    ' fragment is already inside BaseQuery here, unlike tags 30 and 31.
                    str_sql = coditionBuilder.GetQuery & " ORDER BY qhno ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "18" lists lead FTP file records ranged on the FTP entry date, with the
                ' highest lead number first.
                Case CType(18, String)

                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Same pattern as attachments: WHERE because the base query has none,
                            ' and the filter is on the lead's employee, so FTP entries with no
                            ' lead drop out under "My".
                            Str_Condition = " WHERE Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' The Team column comes from the lead's employee, so an entry repeats once per
                    ' team of that employee.
                    Dim str_sql As String = "SELECT EnquiryFTP.enqID AS [Lead No],enqName AS [Customer], " & _
                        "EnquiryFTP.efFileName AS [File Name], " & _
                        " EnquiryFTP.efDate As [Date], usrChild.usrcName As [File Type], EnquiryFTP.efRemarks AS [Notes], T1.tName AS [Team] " & _
                        " FROM (((EnquiryFTP LEFT JOIN Enquiry ON EnquiryFTP.enqID = Enquiry.enqID)" & _
                        " LEFT JOIN usrChild ON EnquiryFTP.efType_usrcID = usrChild.usrcID) " & _
                        " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & Str_Condition

                    ' The efDate conditions follow any "My" WHERE already at the end of the
                    ' statement.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("efDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' The descending sort puts the newest lead numbers at the top, as in the
                    ' attachment and link reports.
                    str_sql = coditionBuilder.GetQuery & " order by EnquiryFTP.enqID desc"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "19" lists quotation detail lines with product and brand, ranged on the
                ' quotation date.
                Case CType(19, String)

                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' The fragment starts with WHERE because the base query has none. The
                            ' scope tests the linked lead's employee, so quotations with no
                            ' matching lead drop out under "My".
                            Str_Condition = " WHERE Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    ' QuotationDetails is left-joined to the header. A quotation with no detail
                    ' lines still appears once, with blank product columns, and one with several
                    ' lines appears once per line.
                    Dim str_sql As String = " SELECT qhno AS [Quotation No],qhdate AS [Quotation Date],qhName AS [Name],QuotationHeader.enqID AS [Lead No], Product.prodName AS [Product], Brand.bndName AS [Brand], qdModel AS [Model] ,qdUnit AS [Unit], qdRate AS [Rate],qdQty AS [Quantity],qdAmount AS [Amount], qdDescription AS [Description],T1.tName AS [Team] " & _
                             " FROM (((((QuotationHeader  LEFT JOIN QuotationDetails ON QuotationHeader.qhID = QuotationDetails.qhID)" & _
                             " LEFT JOIN Enquiry ON Enquiry.enqID = QuotationHeader.enqID)" & _
                             " LEFT JOIN Product ON Product.prodID = QuotationDetails.prodID) " & _
                             " LEFT JOIN Brand ON QuotationDetails.bndID = Brand.bndID) " & _
                             " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                             " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & Str_Condition
                    ' The qhdate conditions come after the scope fragment already inside the
                    ' statement.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhdate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' Example: a quotation with three detail lines whose lead employee belongs to
                    ' two teams gives six rows, all with the same Quotation No.
                    str_sql = coditionBuilder.GetQuery & " ORDER BY qhno ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "30" lists quotation tax lines, one row per QuotationTax entry. The customer
                ' comes from the quotation header's cusID, not from the lead.
                Case CType(30, String)
                    Dim str_sql As String
                    Dim StrConditPHead As String = ""
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Unlike most reports here, this fragment is appended after GetQuery
                            ' rather than built into the base query. It starts with AND because
                            ' the base query already ends in WHERE 1=1. "My" filters on the
                            ' quotation header's own empID, whereas tags 17 and 19 filter on the
                            ' lead's employee.
                            StrConditPHead = " AND qh.empID = " & ObjectForm.gl_EmpID
                        Case "Organization"
                            StrConditPHead = ""
                    End Select

                    ' WHERE 1=1 always holds. It gives the statement a WHERE so that every later
                    ' piece can begin with AND.
                    str_sql = "SELECT qh.qhNo AS [Quotation No], qh.qhDate AS [Date], enq.enqID AS [Lead No], cus.cusName AS [Customer], qh.qhName AS [Name], " & _
                             " t.taxName AS [Tax Name], qt.qtaxTaxableItem AS [Taxable Items], qt.qtaxTaxableAmount AS [Taxable Amount], qt.qtaxPercentage AS [Percentage], " & _
                             " qt.qtaxAmount AS [Amount] " & _
                             " FROM (((QuotationTax qt LEFT JOIN QuotationHeader qh ON qh.qhID =qt.qhID) LEFT JOIN Enquiry enq ON enq.enqID =qh.enqID) LEFT JOIN Customer cus ON cus.cusID =qh.cusID) " & _
                             " LEFT JOIN Tax t ON t.taxID =qt.taxID " & _
                             " WHERE 1=1 "

                    ' The builder gets the statement ending in WHERE 1=1 without the scope, which
                    ' is added only after GetQuery.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 July and To 31 July keep tax lines whose quotation is
                        ' dated in July. A tax line with no matching header has no qhDate and
                        ' drops out once either picker is checked.
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' The scope fragment has to sit between the date conditions and ORDER BY.
                    ' Placed after ORDER BY, the statement would no longer parse.
                    str_sql = coditionBuilder.GetQuery & StrConditPHead & " Order by qh.qhDate ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                ' Tag "31" lists quotation terms lines, one row per QuotationTerms entry, with
                ' header, lead and customer details.
                Case CType(31, String)
                    Dim str_sql As String
                    Dim StrConditPHead As String = ""
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Same placement and same header-level employee filter as the
                            ' quotation tax report above.
                            StrConditPHead = " AND qh.empID = " & ObjectForm.gl_EmpID
                        Case "Organization"
                            StrConditPHead = ""
                    End Select

                    str_sql = "SELECT qh.qhNo AS [Quotation No], qh.qhDate AS [Date], enq.enqID AS [Lead No], cus.cusName AS [Customer], qh.qhName AS [Name], " & _
                             " qtc.qtTerms AS [Terms] " & _
                             " FROM ((QuotationTerms qtc LEFT JOIN QuotationHeader qh ON qh.qhID =qtc.qhID) LEFT JOIN Enquiry enq ON enq.enqID =qh.enqID) LEFT JOIN Customer cus ON cus.cusID =qh.cusID " & _
                             " WHERE 1=1 "

                    ' As in the tax report, BaseQuery ends in WHERE 1=1 and carries no scope.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 July and To 31 July keep terms whose quotation is dated
                        ' in July. Terms with no matching header drop out once a picker is
                        ' checked.
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("qhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' The order is the same as in the tax report: builder conditions, then the
                    ' scope fragment, then ORDER BY on the quotation date. Example: gl_EmpID 5
                    ' makes the text end with " AND qh.empID = 5 Order by qh.qhDate ASC".
                    str_sql = coditionBuilder.GetQuery & StrConditPHead & " Order by qh.qhDate ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                ' Tag "20" lists won leads with status 1, one row per lead and team membership,
                ' ranged on the status date shown as Won Date.
                Case CType(20, String)

                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Same status 1 filter as the order-product report, but with one row
                            ' per lead and the payment columns instead of product lines. AND
                            ' because the base query ends with its own WHERE.
                            Str_Condition = " AND Employee.empID=" & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            ' With an empty fragment only the status test remains, so every won
                            ' lead of every employee is listed.
                            Str_Condition = ""
                    End Select

                    Dim str_sql As String = " SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], " & _
                        " Enquiry.enqTime AS [Lead Time], Customer.cusName AS [Customer],Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person] , Enquiry.enqAddress AS [Address], " & _
                        " Enquiry.enqTelephone AS [Telephone No], Enquiry.enqMoblie AS [Mobile No], Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website],  " & _
                        " CusType.usrcName AS [Customer Type],source.usrcName AS [Source], sysChild.syscName AS Closure, " & _
                        " usrChild.usrcName AS Reason, Enquiry.enqStatusDate AS [Won Date],enqRefferredby AS [Referred By], " & _
                        " Enquiry.enqStatusRemarks AS [Won Notes], enqAmount AS [Amount],Enquiry.enqBookedAmount AS [Won Amount], " & _
                        " Enquiry.enqIncentive AS Incentive, Region.usrcName AS Region, " & _
                        " Enquiry.enqPaymentDate AS [Payment Date], [Payment Mode].usrcName AS [Payment Mode], Enquiry.enqBankName AS [Bank Name]," & _
                        " Enquiry.enqChequeNo AS [Cheque No], Enquiry.enqAmountPaid AS [Amount Paid], " & _
                        " Enquiry.enqPaymentRemark AS [Payment Notes], Employee.empName AS [Assigned To],T1.tName AS [Team] " & _
                        " FROM (((((((((Enquiry LEFT JOIN sysChild ON Enquiry.enqStatus_syscID = sysChild.syscID) " & _
                        " LEFT JOIN usrChild ON Enquiry.enqReason_usrcID = usrChild.usrcID) " & _
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS cusType ON Enquiry.enqCustType_usrcID = cusType.usrcID) " & _
                        " LEFT JOIN usrChild AS source ON Enquiry.enqSource_usrcID = source.usrcID) " & _
                        " LEFT JOIN usrChild AS [Payment Mode] ON Enquiry.enqPaymentType_usrcID = [Payment Mode].usrcID) LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                        " WHERE Enquiry.enqStatus_syscID = 1 " & Str_Condition
                    ' The builder's enqStatusDate conditions are added after the status test and
                    ' any "My" fragment.
                    coditionBuilder.BaseQuery = str_sql

                    'Filtering by period is as follows:-
                    'Status change date(Closure Date/Won/Payment Date)
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 August and To 31 August keep leads won in August by
                        ' their status date, however old the lead is.
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqStatusDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    str_sql = str_sql & " ORDER BY Enquiry.enqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "21" lists team membership, one row per TeamEmployee entry.
                Case CType(21, String)
                    ' There is no ORDER BY and no filter. A team with several members gives one
                    ' row per member.
                    Dim str_sql As String = "SELECT Team.tName AS [Team],Employee.empName AS [Employee] " & _
                        " FROM (TeamEmployee LEFT JOIN Team ON Team.tID = TeamEmployee.tID)" & _
                        " LEFT JOIN Employee ON Employee.empID = TeamEmployee.empID"

                    ' Teams with no members do not appear, because the rows start from
                    ' TeamEmployee. A membership row whose team or employee is missing shows a
                    ' blank name.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)

                ' Tag "22" lists leads with an employee ID of 0, one row per lead, sorted by lead
                ' number.
                Case CType(22, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql As String = String.Empty

                    ' Leads whose empID is 0, whatever their status. There is no scope or date
                    ' condition, and no team join. Column 19 below is still Next Follow Up Time,
                    ' because the first twenty columns match the leads report.
                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], Enquiry.enqTime AS [Lead Time],Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                             " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                             " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                             " Source.usrcName AS [Source], Priority.usrcName AS [Priority], " & _
                             " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                             " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], " & _
                             " Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                             " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To] FROM (((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                             " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                             " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                             " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                             " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                             " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                             " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID WHERE Enquiry.empID = 0"

                    ' ORDER BY is appended straight to the statement. No builder step runs, so the
                    ' pickers have no effect here.
                    str_sql = str_sql & " Order by EnqID ASC"
                    ' Assigned To comes from a left join on empID 0, so it stays blank unless an
                    ' Employee row with that ID exists.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                    ' Column 19 is Next Follow Up Time by position in this select list. Adding or
                    ' removing a column before it moves the format elsewhere.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(19).Format = "dd/MM/yyyy hh:mm:ss tt"

                ' Tag "23" lists open leads with status 0, one row per lead and team membership,
                ' sorted by lead number.
                Case CType(23, String)
                    Dim Str_Condition As String = ""
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql As String = String.Empty
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Open leads only, with no date condition, so the pickers are ignored.
                            ' AND because the base query ends with its own WHERE.
                            Str_Condition = " AND Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], Enquiry.enqTime AS [Lead Time], Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], Priority.usrcName AS [Priority], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], T1.tName AS [Team], Stage.usrcName AS [Lead Stage] FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                        " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                        " WHERE Enquiry.enqStatus_syscID = 0 " & Str_Condition

                    ' ORDER BY is appended straight to the statement with its scope fragment. No
                    ' date condition is built for this report.
                    str_sql = str_sql & " Order by EnqID ASC"
                    ' A lead whose employee is in two teams appears on two adjacent rows,
                    ' differing only in Team.
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                    ' Column 19 is Next Follow Up Time by position here as well. Keep the first
                    ' twenty columns in the same order.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(19).Format = "dd/MM/yyyy hh:mm:ss tt"

                ' Tag "25" lists every open lead across the whole organisation, ranged on its
                ' tentative closure date.
                Case CType(25, String)

                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql As String = String.Empty
                    ' There is no My/Organization scope here, so every open lead is listed. Both
                    ' time columns are formatted inside the SQL by FormatTimeField, and the
                    ' closure name is labelled Status rather than Closure.
                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date]," & _
                        ClsFieldParser.FormatTimeField("enqTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Lead Time], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], Priority.usrcName AS [Priority], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date]," & _
                        ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", "" & ClsFieldParser.TimeFormat.hhmmss, ":") & " AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Status], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], " & _
                        " T1.tName AS [Team],Stage.usrcName AS [Lead Stage] FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                        " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                        " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                        " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                        " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Te.tID  WHERE Enquiry.enqStatus_syscID = 0 "

                    ' The base query ends in WHERE on status 0, so the enqClosureDate conditions
                    ' extend that filter.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        ' The pickers range the Tentative Closure date (enqClosureDate), not the
                        ' lead date. Open leads with no tentative closure drop out once either
                        ' picker is checked.
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 September and To 30 September keep open leads expected
                        ' to close in September.
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    Else
                        If Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                            ' The nested If gives the same result as the ElseIf form used
                            ' elsewhere. Only To checked sets an upper bound, and neither checked
                            ' adds nothing.
                            coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If
                    End If
                    str_sql = coditionBuilder.GetQuery
                    ' The sort is by lead number, not by tentative closure date, even though the
                    ' range is on the closure date.
                    str_sql = str_sql & " Order by EnqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                    ' Column 19 is the FormatTimeField output for the next follow-up time. This
                    ' grid format is applied on top of it.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(19).Format = "dd/MM/yyyy hh:mm:ss tt"

                ' Tag "27" has the same data and tentative-closure range as tag 25, with the
                ' My/Organization scope added.
                Case CType(27, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql As String = String.Empty
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Same data and range as the previous report, with the My/Organization
                            ' scope added. AND because the base query already has a WHERE.
                            Str_Condition = " AND Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], Enquiry.enqTime AS [Lead Time], " & _
                        " Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], Priority.usrcName AS [Priority], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], " & _
                        " T1.tName AS [Team],Stage.usrcName AS [Lead Stage] FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                         " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                         " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                         " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                         " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                         " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                         " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                         " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                         " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                         " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                         " WHERE Enquiry.enqStatus_syscID = 0 " & Str_Condition

                    ' BaseQuery already contains the status test and any "My" fragment. The
                    ' closure-date conditions follow them.
                    coditionBuilder.BaseQuery = str_sql
                    If Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = False Then
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = True And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        ' Example: From 1 October and To 31 October with "My" and gl_EmpID 5 keep
                        ' employee 5's open leads expected to close in October.
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    ElseIf Me.dtpFromDate.Checked = False And Me.dtpToDate.Checked = True Then
                        coditionBuilder.Add("enqClosureDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    str_sql = coditionBuilder.GetQuery
                    ' The sort is by lead number, as in tag 25.
                    str_sql = str_sql & " Order by EnqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                    ' Column 19 is Next Follow Up Time by position, as in the other open-lead
                    ' reports.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(19).Format = "dd/MM/yyyy hh:mm:ss tt"

                ' Tag "28" lists open leads that have no tentative closure date, optionally
                ' limited to the signed-in employee.
                Case CType(28, String)
                    Dim coditionBuilder As New ClsConditionBuilder
                    Dim str_sql As String = String.Empty
                    Dim Str_Condition As String = ""
                    Dim CheckFlag As String = Me.CallingFrm
                    Select Case CheckFlag
                        Case "My"
                            ' Open leads with no tentative closure date. No range is applied,
                            ' because any comparison on enqClosureDate would be false for every
                            ' row here.
                            Str_Condition = " AND Enquiry.empID= " & ObjectForm.gl_EmpID & " "
                        Case "Organization"
                            Str_Condition = ""
                    End Select

                    str_sql = "SELECT Enquiry.enqID AS [Lead No], Enquiry.enqDate AS [Lead Date], Enquiry.enqTime AS [Lead Time], Customer.cusName AS [Customer], Enquiry.enqName AS [Name], " & _
                        " Enquiry.enqContactPerson AS [Contact Person], Enquiry.enqAddress AS [Address], Enquiry.enqTelephone as [Telephone], Enquiry.enqMoblie AS [Mobile], " & _
                        " Enquiry.enqEmail AS [Email], Enquiry.enqWebsite AS [Website], CustomerType.usrcName AS [Customer Type], Region.usrcName AS [Region], " & _
                        " Source.usrcName AS [Source], Priority.usrcName AS [Priority], " & _
                        " Enquiry.enqRefferredBy AS [Refferred By],Enquiry.enqAttendedBy AS [Attended By], Enquiry.enqAmount AS [Amount], " & _
                        " Enquiry.enqNextFupDate AS [Next Follow Up Date], Enquiry.enqNextFupTime AS [Next Follow Up Time], Enquiry.enqNextFupRemarks AS [Next Follow Up Notes], " & _
                        " Enquiry.enqRemindOn AS [Remind On], Status.syscName AS [Closure], Enquiry.enqRemarks AS [Notes], EnquiryType.usrcName AS [Lead Type], " & _
                        " Enquiry.enqClosureDate AS [Tentative Closure], Employee.empName AS [Assigned To], " & _
                        " T1.tName AS [Team],Stage.usrcName AS [Lead Stage] FROM ((((((((((Enquiry LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                         " LEFT JOIN sysChild AS Status ON Enquiry.enqStatus_syscID = Status.syscID) " & _
                         " LEFT JOIN usrChild AS EnquiryType ON Enquiry.enqType_usrcID = EnquiryType.usrcID) " & _
                         " LEFT JOIN usrChild AS CustomerType ON Enquiry.enqCustType_usrcID = CustomerType.usrcID) " & _
                         " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                         " LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID) " & _
                         " LEFT JOIN usrChild AS Stage ON Enquiry.enqStage_usrcID = Stage.usrcID) " & _
                         " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID) LEFT JOIN usrChild AS Priority ON Enquiry.enqPriority_usrcID = Priority.usrcID) " & _
                         " LEFT JOIN TeamEmployee AS Te ON Te.empID = Enquiry.empID) " & _
                         " LEFT JOIN Team AS T1 ON T1.tID = Te.tID " & _
                         " WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.enqClosureDate IS NULL " & Str_Condition

                    coditionBuilder.BaseQuery = str_sql
                    ' coditionBuilder receives no Add calls, so the pickers have no effect. The
                    ' result of GetQuery is given the ORDER BY.
                    str_sql = coditionBuilder.GetQuery
                    str_sql = str_sql & " Order by EnqID ASC"
                    Me.ultragrdReports.DataSource = clsDataStore.Access.FillStatement(str_sql)
                    ' Column 19 is Next Follow Up Time by position. The format is set after
                    ' binding because the column exists only once rows are loaded.
                    Me.ultragrdReports.DisplayLayout.Bands(0).Columns(19).Format = "dd/MM/yyyy hh:mm:ss tt"

                ' A tag not listed above leaves the grid bound to the previous report's data.
                Case Else

            End Select

        Catch ex As Exception
            ' Any failure while building or running a query ends here. If it happens before the
            ' DataSource assignment, the grid keeps its old rows. If it happens in a later format
            ' line, the new rows stay loaded without that format.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region


#End Region

End Class
