' Builds and runs the queries that fill grdEnquiry with open leads (status 0, employee id above
' 0). The pending fill lists leads whose next follow-up is due today or earlier, or has no date.
' The search uses the same column list, then adds conditions from the search boxes and combos.
' Both paths limit rows to the caller's scope through CallingFrm and the wl_Title_ ids, and
' edition 5 adds a team join. Each path stores its result in the shared dt_followup and binds it
' to the grid. wp_Fill, the ITransaction entry, clears wl_enqID and then runs the pending fill.
Imports System.Data.SqlClient

Partial Public Class frmFollowUp
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Local Declarations"
#End Region

#Region "Interface Functions"
    ''' <summary>
    ''' Loads open leads that are due today or earlier, or have no due date, through dt_followup
    ''' into grdEnquiry. Any failure only shows a message box, and the grid keeps its previous rows.
    ''' </summary>
    Private Sub wp_Fill_PendingFollowup()
        Me.Cursor = Cursors.WaitCursor
        Dim lc_ConditionBuilder As ClsConditionBuilder
        Try
            lc_ConditionBuilder = New ClsConditionBuilder
            Dim lc_Query As String
            ' Edition 5 joins Team to show its name. Other editions have no team join and select
            ' an empty string as Team, so the grid still gets a column in that position. The FROM
            ' clause is bracketed so the two LEFT JOINs nest, and both versions end on an open
            ' bracket that the date test below closes.
            If lg_Edition = 5 Then
                lc_Query = " SELECT Enquiry.enqNextFupDate AS [Followup Due Date]," & ClsFieldParser.FieldIsNull("Enquiry.enqNextFupRemarks", "") & " as [Followup Details]," & _
                               " Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqMoblie, Enquiry.enqTelephone, " & _
                               " Enquiry.enqEmail,Enquiry.enqAmount,Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqAddress as [Address]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], Team.tName, Employee.empName AS [Assigned To]," & _
                               " Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM (Enquiry " & _
                               " LEFT JOIN Employee ON Employee.empID = Enquiry.empID) " & _
                               " LEFT JOIN Team ON Team.tID=Enquiry.tID WHERE ("
            Else
                lc_Query = " SELECT Enquiry.enqNextFupDate AS [Followup Due Date]," & ClsFieldParser.FieldIsNull("Enquiry.enqNextFupRemarks", "") & " as [Followup Details]," & _
                 " Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqMoblie, Enquiry.enqTelephone, " & _
                 " Enquiry.enqEmail,Enquiry.enqAmount,Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqAddress as [Address]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], '' AS Team, Employee.empName AS [Assigned To]," & _
                 " Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry " & _
                 " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                 " WHERE ("
            End If
            ' With an empty BaseQuery, GetQuery's output is used as only the date condition, which
            ' is spliced into the open bracket of the WHERE clause.
            lc_ConditionBuilder.BaseQuery = ""
            lc_ConditionBuilder.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
            Dim lc_DateCheck As String = lc_ConditionBuilder.GetQuery()
            ' The brackets keep the OR contained. Take a closed lead (status not 0) that was due
            ' yesterday: without brackets, "date Or Is Null AND status=0" binds as "date Or (Is
            ' Null AND status=0)" and would list it. With the brackets, both branches must also
            ' have status 0.
            lc_Query = lc_Query & lc_DateCheck & " Or Enquiry.enqNextFupDate Is Null) AND Enquiry.enqStatus_syscID=0 "
            If lg_Edition = 5 Then
                ' Edition 5 scope: My and Coordinator always filter by employee, and add the team
                ' when its id is not -1. Team always filters by team, and adds the employee unless
                ' that id is 0.
                Select Case CallingFrm
                    Case "My"
                        lc_Query = lc_Query & " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        lc_Query = lc_Query & " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID & " "
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            lc_Query = lc_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    ' Organization: -1 for both ids adds no filter and leaves the query as it was.
                    ' Team 0 or above with employee 0 filters by team only, and both ids 0 or
                    ' above filter by both. Any other mix, such as team -1 with employee 5,
                    ' matches no branch and adds nothing.
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lc_Query = lc_Query
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            lc_Query = lc_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                ' Without teams, My always filters by wl_Title_empID. Any other caller filters by
                ' employee only when the id is 0 or more, so -1 lists every employee.
                If (CallingFrm = "My") Then
                    lc_Query = lc_Query & " AND Enquiry.empID =" & wl_Title_empID
                ElseIf wl_Title_empID >= 0 Then
                    lc_Query = lc_Query & " AND Enquiry.empID=" & wl_Title_empID
                End If
            End If
            ' empID > 0 drops leads with employee 0, and a null employee also fails the
            ' comparison. Rows are sorted by due date, then by lead date.
            lc_Query = lc_Query & " AND Enquiry.empID > 0 ORDER BY Enquiry.enqNextFupDate, Enquiry.enqDate ASC"
            dt_followup = clsDataStore.Access.FillStatement(lc_Query)
            ' Binding the new table shows the fresh rows, and ClearSelection leaves no row
            ' highlighted after the refresh.
            grdEnquiry.DataSource = dt_followup
            grdEnquiry.ClearSelection()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' This sits after the Try block, so the cursor is restored both on success and after the
        ' message box.
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Runs the user's search over open, assigned leads in the caller's scope. With showAll True,
    ''' none of the search boxes or the pending check box is read, so the whole scope is listed.
    ''' Otherwise each filled field adds an ANDed condition.
    ''' </summary>
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lc_Query As String
            Dim lc_DateCheck As String = ""
            Dim lc_ConditionBuilder As New ClsConditionBuilder
            Dim lc_ConditionBuilderForFUp As New ClsConditionBuilder
            ' The lead number is checked first, so no query is built from non-numeric text. Exit
            ' Sub inside Try still runs Finally, which restores the cursor.
            If (txtSEnquiryNo.Text <> "" And Not IsNumeric(txtSEnquiryNo.Text)) Then
                ErrFollowUp.SetError(txtSEnquiryNo, "Please enter Numeric value")
                Exit Sub
            End If
            ErrFollowUp.SetError(txtSEnquiryNo, "")
            ' Uses the same columns as the pending fill, but the WHERE clause starts with the
            ' status test directly, since the due-date test is optional here.
            If lg_Edition = 5 Then
                lc_Query = " SELECT Enquiry.enqNextFupDate AS [Followup Due Date]," & ClsFieldParser.FieldIsNull("Enquiry.enqNextFupRemarks", "") & " as [Followup Details]," & _
                               " Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqMoblie, Enquiry.enqTelephone, " & _
                               " Enquiry.enqEmail,Enquiry.enqAmount,Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqAddress as [Address]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], Team.tName, Employee.empName AS [Assigned To]," & _
                               " Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM (Enquiry " & _
                               " LEFT JOIN Employee ON Employee.empID = Enquiry.empID) " & _
                               " LEFT JOIN Team ON Team.tID=Enquiry.tID WHERE Enquiry.enqStatus_syscID=0 "
            Else
                lc_Query = " SELECT Enquiry.enqNextFupDate AS [Followup Due Date]," & ClsFieldParser.FieldIsNull("Enquiry.enqNextFupRemarks", "") & " as [Followup Details]," & _
                  " Enquiry.enqName as [Name],Enquiry.enqContactPerson, Enquiry.enqMoblie, Enquiry.enqTelephone, " & _
                  " Enquiry.enqEmail,Enquiry.enqAmount,Enquiry.enqID as [Lead No], Enquiry.enqDate as [Lead Date], Enquiry.enqAddress as [Address]," & ClsFieldParser.FormatTimeField("Enquiry.enqNextFupTime", ClsFieldParser.TimeFormat.hhmm, ":") & " as [Next Followup Time], '' AS Team, Employee.empName AS [Assigned To]," & _
                  " Enquiry.enqType_usrcID,Enquiry.enqClosureDate FROM Enquiry " & _
                  " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " & _
                  " WHERE Enquiry.enqStatus_syscID=0 "
            End If
            ' Scope rules match the pending fill except for Organization. Here employee 0 filters
            ' by team only, and every mix other than -1/-1 adds both team and employee. For
            ' example, team -1 with employee 5 gives tID = -1 AND empID = 5.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        lc_Query = lc_Query & " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Coordinator"
                        lc_Query = lc_Query & " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        End If
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            lc_Query = lc_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            lc_Query = lc_Query
                        ElseIf wl_Title_empID = 0 Then
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            lc_Query = lc_Query & " AND Enquiry.tID =" & wl_Title_TeamID
                            lc_Query = lc_Query & " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                ' Without teams, My uses gl_EmpID rather than the title employee. Organization
                ' filters by wl_Title_empID when it is 0 or more. Any other caller gets no
                ' employee filter.
                If CallingFrm = "My" Then
                    lc_Query = lc_Query & " and Enquiry.Empid = " & gl_EmpID
                ElseIf CallingFrm = "Organization" Then
                    If wl_Title_empID >= 0 Then
                        lc_Query = lc_Query & " AND Enquiry.empID=" & wl_Title_empID
                    End If
                End If
            End If

            lc_Query = lc_Query & " AND Enquiry.empID > 0 "
            ' The scoped query becomes the builder's base. Conditions added below are appended to
            ' it, and the builder's output then replaces lc_Query, so the base only matters when
            ' showAll is False.
            lc_ConditionBuilder.BaseQuery = lc_Query
            If Not showAll Then
                If txtSName.Text <> "" Then
                    ' An invalid character sets an error on the box and exits before any query
                    ' runs, leaving the grid unchanged. The error on each box is cleared whenever
                    ' that box later passes or is empty.
                    If HasSpecialChr(txtSName.Text) = True Then
                        ErrFollowUp.SetError(txtSName, "A search string cannot contain any of the following characters:" + ControlChars.NewLine + "',*,[,]")
                        Exit Sub
                    End If
                    ErrFollowUp.SetError(txtSName, "")
                    ' Single quotes are doubled so the typed text stays inside its SQL string
                    ' literal.
                    lc_ConditionBuilder.Add("enqName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSName.Text.Replace("'", "''"), Nothing, True)
                Else
                    ErrFollowUp.SetError(txtSName, "")
                End If
                If txtSEnquiryNo.Text <> "" Then
                    If HasSpecialChr(txtSEnquiryNo.Text) = True Then
                        ErrFollowUp.SetError(txtSEnquiryNo, "A search string cannot contain any of the following characters:" + ControlChars.NewLine + "',*,[,]")
                        Exit Sub
                    End If
                    ErrFollowUp.SetError(txtSEnquiryNo, "")
                    ' The text was already checked as numeric at the top of the method, so the
                    ' numeric comparison receives a number.
                    lc_ConditionBuilder.Add("enqid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, txtSEnquiryNo.Text.Replace("'", "''"), Nothing, True)
                Else
                    ErrFollowUp.SetError(txtSEnquiryNo, "")
                End If
                If Not txtSearchValue.Text = "" Then
                    If HasSpecialChr(txtSearchValue.Text) = True Then
                        ErrFollowUp.SetError(txtSearchValue, "A search string cannot contain any of the following characters:" + ControlChars.NewLine + "',*,[,]")
                        Exit Sub
                    End If
                    ErrFollowUp.SetError(txtSearchValue, "")
                    ' cboSearchText picks the column to match, from 1 (contact person) through 8
                    ' (remarks). Any other value adds no condition, even though the text was
                    ' validated.
                    Select Case cboSearchText.SelectedValue
                        Case 1
                            lc_ConditionBuilder.Add("Enquiry.enqContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 2
                            lc_ConditionBuilder.Add("Enquiry.enqAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 3
                            lc_ConditionBuilder.Add("Enquiry.enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 4
                            lc_ConditionBuilder.Add("Enquiry.enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 5
                            lc_ConditionBuilder.Add("Enquiry.enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 6
                            lc_ConditionBuilder.Add("Enquiry.enqWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 7
                            lc_ConditionBuilder.Add("Enquiry.enqRefferredBy", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        Case 8
                            lc_ConditionBuilder.Add("Enquiry.enqRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                    End Select
                End If

                ' The value combo is used only when something is selected. cboSearchCombo chooses
                ' which id column must equal it, from 1 (customer) through 8 (assigned employee).
                If Not IsNothing(cboSearchValue.SelectedValue) Then
                    Select Case cboSearchCombo.SelectedValue
                        Case 1
                            lc_ConditionBuilder.Add("Enquiry.cusID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 2
                            lc_ConditionBuilder.Add("Enquiry.enqCustType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 3
                            lc_ConditionBuilder.Add("Enquiry.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 4
                            lc_ConditionBuilder.Add("Enquiry.enqType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 5
                            lc_ConditionBuilder.Add("Enquiry.enqSource_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 6
                            lc_ConditionBuilder.Add("Enquiry.enqPriority_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 7
                            lc_ConditionBuilder.Add("Enquiry.enqStage_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 8
                            lc_ConditionBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    End Select
                End If
                lc_Query = lc_ConditionBuilder.GetQuery()
                ' The pending-only option applies to edition 5 alone. A separate builder with no
                ' base yields just the date test. It is wrapped in brackets so its OR stays inside
                ' the AND, as in the pending fill.
                If chkPendingFup.Checked And lg_Edition = 5 Then
                    lc_ConditionBuilderForFUp.Add("Enquiry.enqNextFupDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Now.Date, Nothing, True)
                    lc_DateCheck = lc_ConditionBuilderForFUp.GetQuery()
                    lc_DateCheck = " AND (" & lc_DateCheck & " Or Enquiry.enqNextFupDate Is Null) "
                End If
            End If
            ' lc_DateCheck stays empty unless the pending filter ran. So with showAll, the
            ' statement is just the scoped base, ordered by due date alone.
            lc_Query = lc_Query & lc_DateCheck & " ORDER BY Enquiry.enqNextFupDate ASC"
            ' This replaces the dt_followup shared with the pending fill, so whichever method ran
            ' last decides what the grid shows.
            dt_followup = clsDataStore.Access.FillStatement(lc_Query)
            grdEnquiry.DataSource = dt_followup
            grdEnquiry.ClearSelection()
        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
#End Region

#Region "Implement Interface Procudures"
    ''' <summary>
    ''' Refills the lead list of the scope and leaves no lead picked.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wl_enqID is zeroed before the refill. Even if the query fails and the old rows stay,
            ' no earlier lead id remains current.
            wl_enqID = 0
            ' The called method sets the arrow cursor when it ends, so the wait cursor set here
            ' lasts only until then.
            wp_Fill_PendingFollowup()

        Catch exp As Exception
            MsgBox(exp.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region
End Class
