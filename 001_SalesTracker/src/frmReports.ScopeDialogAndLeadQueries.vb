Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart
Imports Outlook = Microsoft.Office.Interop.Outlook
Imports Excel = Microsoft.Office.Interop

Partial Public Class frmReports
    Inherits System.Windows.Forms.Form

#Region "Parameters"

#End Region


#Region " Functions"

    ''' <summary>
    ''' Get and Set the TeamId by the EmpId
    ''' </summary>
    Private Sub wp_Set_Team_by_EmmployeeID()

        ' The wait cursor is reset at the end in every case, because the Catch shows the error and
        ' then falls through.
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ldt_Team_ByEmp As New DataTable
            Dim ls_SQLqry As String

            '-- Query --
            ls_SQLqry = "SELECT t.tID, t.tName " & _
                        "FROM  (Team AS t LEFT JOIN TeamEmployee AS te ON te.tID = t.tID) LEFT JOIN Employee AS emp ON Te.empID= emp.empID " & _
                        "WHERE te.empID = " & Me.wl_Title_empID & " AND t.tIsActive = " & ClsValueParser.BooleanValue(True) & " order by t.tName "

            '-- Get Team By Employee --
            ldt_Team_ByEmp = clsDataStore.Access.FillStatement(ls_SQLqry)

            '-- Set the Team Id and Team Name --
            If ldt_Team_ByEmp.Rows.Count > 0 Then
                ' An employee in several active teams gets several rows, and the first by name is
                ' kept.
                Me.wl_Title_TeamID = ldt_Team_ByEmp.Rows(0)("tID")
                Me.ws_Title_TeamName = ldt_Team_ByEmp.Rows(0)("tName")

            Else
                ' With no team row, the team id becomes 0 and a display name is set instead of
                ' leaving the old team in place.
                Me.wl_Title_TeamID = 0
                Me.ws_Title_TeamName = "- NO TEAM -"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub


    ''' <summary>
    ''' Opens the scope dialog that matches the edition and CallingFrm. When the edition is not 5,
    ''' only "Organization" opens a dialog; any other CallingFrm value leaves the scope unchanged.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Me.Cursor = Cursors.WaitCursor

        Try

            ' Values are copied back only when the dialog reports OK, so Cancel keeps the previous
            ' scope. The icon is set before wp_Query so the title matches the data being loaded.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        Dim objTitle As New frmSetTitleMy

                        '-- Set the TeamId --
                        objTitle.pTeamID = Me.wl_Title_TeamID

                        '-- Set the No Team Checkbox --
                        objTitle.pEmpShowNoTeam = Me.wb_Title_Employee_ShowNoTeam

                        '-- Show the Title Form  --
                        objTitle.ShowDialog()

                        '-- If Ok Button is pressed --
                        If objTitle.pIsOkAction Then

                            '-- Set the output teamid or empid to the local variables --
                            Me.wl_Title_TeamID = objTitle.pTeamID
                            Me.ws_Title_TeamName = objTitle.pTeamName

                            '-- Load the title icon --
                            Me.wp_SetIcon()

                            '-- Refresh the grid --
                            Me.wp_Query()
                        End If

                        objTitle = Nothing

                    ' This dialog can change the team and the employee at once. An employee id of
                    ' 0 on return means a whole-team report in the query methods.
                    Case "Team"

                        Dim objTitle As New frmSetTitleTeam

                        '-- Set the Team ID --
                        objTitle.pTeamID = Me.wl_Title_TeamID

                        '-- Set the Employee ID  --
                        objTitle.pEmpID = wl_Title_empID

                        '-- Show the Title Form  --
                        objTitle.ShowDialog()

                        '-- If Ok Button is pressed --
                        If objTitle.pIsOkAction Then

                            '-- Set the output to the local variables --
                            Me.wl_Title_TeamID = objTitle.pTeamID
                            Me.ws_Title_TeamName = objTitle.pTeamName
                            Me.wl_Title_empID = objTitle.pEmpID
                            Me.ws_Title_empName = objTitle.pEmpName

                            '-- Set the Icon to the title text --
                            Me.wp_SetIcon()

                            '-- Refresh the grid --
                            Me.wp_Query()
                        End If

                        objTitle = Nothing
                    Case "Coordinator"

                        Dim objTitle As New frmSetTitleCoordinator

                        '-- Set the MyEmployeeID --
                        objTitle.pEmpID = Me.wl_Title_empID

                        '-- Set the TeamId --
                        objTitle.pTeamID = Me.wl_Title_TeamID

                        '-- Show the Form    --
                        objTitle.ShowDialog()

                        '-- If Okay button is pressed --
                        If objTitle.pIsOkAction Then

                            '-- Save the value back into the local Variables --
                            Me.wl_Title_empID = objTitle.pEmpID
                            Me.ws_Title_empName = objTitle.pEmpName
                            Me.wb_Title_Employee_ShowNoTeam = objTitle.pEmpShowNoTeam
                            Me.wl_Title_TeamID = objTitle.pTeamID
                            Me.ws_Title_TeamName = objTitle.pTeamName

                            '-- Load the icon --
                            Me.wp_SetIcon()

                            '-- Refresh the grid --
                            Me.wp_Query()
                        End If

                        objTitle = Nothing

                    Case "Adhoc"
                        Dim objTitle As New frmSetTitleAdhoc

                        '-- Set the Team ID --
                        objTitle.pTeamID = Me.wl_Title_TeamID

                        '-- Set the Employee ID  --
                        objTitle.pEmpID = wl_Title_empID

                        '-- Show the Title Form  --
                        objTitle.ShowDialog()

                        '-- If Ok Button is pressed --
                        If objTitle.pIsOkAction Then

                            '-- Set the output to the local variables --
                            Me.wl_Title_empID = objTitle.pEmpID
                            Me.ws_Title_empName = objTitle.pEmpName
                            Me.wl_Title_TeamID = objTitle.pTeamID
                            Me.ws_Title_TeamName = objTitle.pTeamName

                            '-- Set the Icon to the title text --
                            Me.wp_SetIcon()

                            '-- Refresh the grid --
                            Me.wp_Query()
                        End If

                        objTitle = Nothing
                    Case "Organization"
                        Dim objTitle As New frmSetTitleOrganization

                        '-- Set the MyEmployeeID --
                        objTitle.pTeamID = Me.wl_Title_TeamID
                        objTitle.pEmpID = Me.wl_Title_empID

                        objTitle.ShowDialog()

                        '-- If Okay button is pressed --
                        If objTitle.pIsOkAction Then

                            '-- Save the value back into the local Variables --
                            Me.wl_Title_empID = objTitle.pEmpID
                            Me.ws_Title_empName = objTitle.pEmpName
                            Me.wb_Title_Employee_ShowNoTeam = objTitle.pEmpShowNoTeam
                            Me.wl_Title_TeamID = objTitle.pTeamID
                            Me.ws_Title_TeamName = objTitle.pTeamName

                            '-- Load the icon --
                            Me.wp_SetIcon()

                            '-- Refresh the grid --
                            Me.wp_Query()
                        End If

                        objTitle = Nothing
                End Select
            Else
                Select Case CallingFrm
                    ' This dialog takes and returns only the employee, and the team fields are
                    ' left as they were. The query then filters on the employee alone when the id
                    ' is above 0.
                    Case "Organization"
                        Dim objTitle As New frmSetTitleOrganization_Others

                        objTitle.pEmpID = Me.wl_Title_empID

                        objTitle.ShowDialog()

                        '-- If Okay button is pressed --
                        If objTitle.pIsOkAction Then

                            '-- Save the value back into the local Variables --
                            Me.wl_Title_empID = objTitle.pEmpID
                            Me.ws_Title_empName = objTitle.pEmpName

                            '-- Load the icon --
                            Me.wp_SetIcon()

                            '-- Refresh the grid --
                            Me.wp_Query()
                        End If

                        objTitle = Nothing

                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Function to Show the Closed Enquiries Report
    ''' </summary>
    Private Function wf_Query_1701() As String
        Me.Cursor = Cursors.WaitCursor

        '-- Variables --

        Dim ls_whereClause As String = ""
        ' Declared As Object, so BaseQuery, Add and GetQuery are bound late. A misspelt member or
        ' wrong argument shows up only at run time, not at compile time.
        Dim obj_ClsCnd As Object = New ClsConditionBuilder
        Dim ls_Qry As Object = String.Empty

        Try

            '-- Get Team By Settitle form --
            If lg_Edition = 5 Then

                Select Case Me.CallingFrm
                    Case "My"

                        '-- if it is my Leads then Empid = empid --
                        ls_whereClause = " WHERE Enquiry.empID =" & Me.wl_Title_empID

                        ' A team id of -1 means no team filter, so only the employee condition
                        ' applies. Any other value, 0 included, adds a tID condition.
                        If Me.wl_Title_TeamID <> -1 Then
                            ls_whereClause = ls_whereClause & " AND Enquiry.tID =" & Me.wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        '-- if it is my Leads then Empid = empid --
                        ls_whereClause = " WHERE Enquiry.empID =" & Me.wl_Title_empID

                        If Me.wl_Title_TeamID <> -1 Then
                            ls_whereClause = ls_whereClause & " AND Enquiry.tID =" & Me.wl_Title_TeamID
                        End If


                    Case "Team"
                        ' An employee id of 0 means the whole team; any other value narrows the
                        ' report to that employee within the team.
                        If wl_Title_empID = 0 Then
                            '-- If the Team Is Selected then teamid = teamid --
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                        Else
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            ls_whereClause = ls_whereClause & " AND Enquiry.empID=" & Me.wl_Title_empID

                        End If
                    ' Each branch starts from an empty clause, so the "&" only ever prefixes an
                    ' empty string. When both ids are 0, the Else branch still runs and filters on
                    ' tID = 0 AND empID = 0.
                    Case "Adhoc"

                        '-- if ony empid is selected then empid = empid --
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then

                            ls_whereClause = ls_whereClause & " WHERE Enquiry.empID=" & Me.wl_Title_empID

                            '-- if only teamid is selected and there is no emp selected --
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then

                            ls_whereClause = ls_whereClause & " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                        Else
                            ls_whereClause = ls_whereClause & " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            '-- if the team and empid are selected --
                            ls_whereClause = ls_whereClause & " AND Enquiry.empID=" & Me.wl_Title_empID

                        End If

                    ' Both ids at -1 means no filter. A team of 0 or above with employee 0 filters
                    ' on the team only, and both at 0 or above filters on both. Any other mix,
                    ' such as team -1 with an employee set, falls through and leaves the clause
                    ' empty, which reports every lead.
                    Case "Organization"

                        '-- If Nothing is Selected --
                        If wl_Title_empID = -1 And Me.wl_Title_TeamID = -1 Then
                            ls_whereClause = ""

                            '-- If an Team is only selected empid is set to 0
                        ElseIf Me.wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            '-- If an employee is selected or no employee is selected --
                        ElseIf Me.wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            ls_whereClause = ls_whereClause & " AND Enquiry.empID=" & Me.wl_Title_empID

                        End If

                End Select
            Else
                '-- Mee Button is selected at the begining then show the Leads id -
                If Me.wl_Title_empID > 0 Then
                    ' Outside edition 5 an employee id of 0 or below means no filter at all.
                    ls_whereClause = " WHERE Enquiry.empID= " & Me.wl_Title_empID & " "
                End If

            End If

            '-- Form Query --
            ls_Qry = " SELECT Enquiry.enqID AS [Lead No], " & _
                           "Enquiry.enqDate AS [Lead Date], " & _
                           " Product.prodName AS [Product Name], " & _
                           "Enquiry.enqName AS [Name], " & _
                           " Enquiry.enqContactPerson AS [Contact Person], " & _
                           "Enquiry.enqMoblie AS [Mobile No], " & _
                           " Enquiry.enqAmount AS [Amount], " & _
                           "Enquiry.enqNextFupRemarks AS [Last Follow Up Notes], " & _
                           " Enquiry.enqNextFupDate AS [Next Follow Up Date], " & _
                           "  Status.syscName AS [Closure], " & _
                           "Enquiry.enqStatusRemarks AS [Closure Notes], " & _
                           "Enquiry.enqRemarks AS [Notes], " & _
                           " Emp.empName AS [Assigned To], " & _
                           "leadstage.usrcName AS [Lead Stage] " & _
                        " FROM (((((Enquiry " & _
                        "RIGHT JOIN EnquiryProduct " & _
                        "ON Enquiry.enqID = EnquiryProduct.enqID) " & _
                        " LEFT JOIN Product " & _
                        "ON EnquiryProduct.prodID = Product.prodID) " & _
                        " LEFT JOIN usrChild AS leadstage " & _
                        "ON Enquiry.enqStage_usrcID = leadstage.usrcID) " & _
                        "LEFT JOIN sysChild AS Status " & _
                        "ON Enquiry.enqStatus_syscID= Status.syscID) " & _
                        " LEFT JOIN Employee AS Emp ON Enquiry.empID = Emp.empID) " & _
                        " LEFT JOIN Team AS T1 ON T1.tID = Enquiry.tID " & ls_whereClause

            '-- Set the Query to Global --
            obj_ClsCnd.BaseQuery = ls_Qry

            '-- If From Date is checked    
            If dtpFromDate.Checked And dtpToDate.Checked = False Then
                ' The three checks cover from-only, both and to-only. When neither picker is
                ' checked, no date condition is added.
                obj_ClsCnd.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If

            '-- if the fdate and tdate is checked --
            If dtpFromDate.Checked And dtpToDate.Checked Then
                obj_ClsCnd.Add("enqDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                obj_ClsCnd.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            '-- If the toDate only is checked      
            If dtpFromDate.Checked = False And dtpToDate.Checked Then
                obj_ClsCnd.Add("enqDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            ' ORDER BY is appended after GetQuery so it ends the statement after any date
            ' conditions the builder added. Adding it to BaseQuery would place it before them.
            ls_Qry = obj_ClsCnd.GetQuery
            ls_Qry = ls_Qry & " ORDER BY Enquiry.enqID ASC"

            ' On an exception the message is shown and the function ends without a Return, so the
            ' caller receives Nothing.
            Return ls_Qry

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Builds the lead reassignment history query. It uses the same scope rules as wf_Query_1701,
    ''' but the team and employee filters apply to the lead's current Enquiry.tID and Enquiry.empID.
    ''' They do not apply to the reassignment's From or To employee.
    ''' </summary>
    Private Function wf_Query_1105() As String
        Me.Cursor = Cursors.WaitCursor

        '-- Variables --

        Dim ls_whereClause As String = ""
        Dim obj_ClsCnd As Object = New ClsConditionBuilder
        Dim ls_Qry As Object = String.Empty

        Try

            '-- Get Team By Settitle form --
            If lg_Edition = 5 Then

                ' Keep this Select Case in step with the one in wf_Query_1701, since both reports
                ' are expected to honour the same scope choices.
                Select Case Me.CallingFrm
                    Case "My"

                        '-- if it is my Leads then Empid = empid --
                        ls_whereClause = " WHERE Enquiry.empID =" & Me.wl_Title_empID

                        If Me.wl_Title_TeamID <> -1 Then
                            ls_whereClause = ls_whereClause & " AND Enquiry.tID =" & Me.wl_Title_TeamID
                        End If

                    Case "Coordinator"
                        '-- if it is my Leads then Empid = empid --
                        ls_whereClause = " WHERE Enquiry.empID =" & Me.wl_Title_empID

                        If Me.wl_Title_TeamID <> -1 Then
                            ls_whereClause = ls_whereClause & " AND Enquiry.tID =" & Me.wl_Title_TeamID
                        End If


                    Case "Team"
                        If wl_Title_empID = 0 Then
                            '-- If the Team Is Selected then teamid = teamid --
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                        Else
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            ls_whereClause = ls_whereClause & " AND Enquiry.empID=" & Me.wl_Title_empID

                        End If
                    Case "Adhoc"

                        '-- if ony empid is selected then empid = empid --
                        If wl_Title_empID <> 0 And wl_Title_TeamID = 0 Then

                            ls_whereClause = ls_whereClause & " WHERE Enquiry.empID=" & Me.wl_Title_empID

                            '-- if only teamid is selected and there is no emp selected --
                        ElseIf wl_Title_TeamID <> 0 And wl_Title_empID = 0 Then

                            ls_whereClause = ls_whereClause & " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                        Else
                            ls_whereClause = ls_whereClause & " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            '-- if the team and empid are selected --
                            ls_whereClause = ls_whereClause & " AND Enquiry.empID=" & Me.wl_Title_empID

                        End If

                    Case "Organization"

                        '-- If Nothing is Selected --
                        If wl_Title_empID = -1 And Me.wl_Title_TeamID = -1 Then
                            ls_whereClause = ""

                            '-- If an Team is only selected empid is set to 0
                        ElseIf Me.wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            '-- If an employee is selected or no employee is selected --
                        ElseIf Me.wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_whereClause = " WHERE Enquiry.tID =" & Me.wl_Title_TeamID

                            ls_whereClause = ls_whereClause & " AND Enquiry.empID=" & Me.wl_Title_empID

                        End If

                End Select
            Else
                '-- Mee Button is selected at the begining then show the Leads id -
                If Me.wl_Title_empID > 0 Then
                    ls_whereClause = " WHERE Enquiry.empID= " & Me.wl_Title_empID & " "
                End If

            End If

            '-- Form Query --
            ls_Qry = " SELECT Enquiry.enqID AS [Lead No], " & _
                           "Enquiry.enqDate AS [Lead Date], " & _
                           " Customer.cusName AS [Customer]," & _
                           "Enquiry.enqName AS [Name], " & _
                           " Enquiry.enqContactPerson AS [Contact Person], " & _
                           " Enquiry.enqAddress AS [Address], " & _
                           "Enquiry.enqTelephone as [Telephone No], " & _
                           "Enquiry.enqMoblie AS [Mobile No], " & _
                           " Enquiry.enqEmail AS [Email], " & _
                           "Region.usrcName AS [Region], " & _
                           " AssignedFrm.empName AS [Assigned From], " & _
                           "AssignedTo.empName AS [Assigned To], " & _
                           " erh.erhReason AS [Reason] " & _
                        "FROM (((((EnquiryReassignHistory erh LEFT JOIN " & _
                        " Enquiry ON erh.enqID = Enquiry.enqID) " & _
                        " LEFT JOIN Employee ON Enquiry.empID = Employee.empID) " & _
                        " LEFT JOIN Employee AS AssignedFrm ON erh.empID_From = AssignedFrm.empID) " & _
                        " LEFT JOIN Employee AS AssignedTo ON erh.empID_To = AssignedTo.empID) " & _
                        " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID) " & _
                        " LEFT JOIN Customer ON Enquiry.cusID = Customer.cusID " & ls_whereClause

            '-- Set the Query to Global --
            obj_ClsCnd.BaseQuery = ls_Qry

            '-- If From Date is checked    
            If dtpFromDate.Checked And dtpToDate.Checked = False Then
                ' The date range here limits the reassignment date, erhDate, not the lead date.
                ' The same pickers therefore select different rows than in wf_Query_1701.
                obj_ClsCnd.Add("erhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
            End If

            '-- if the fdate and tdate is checked --
            If dtpFromDate.Checked And dtpToDate.Checked Then
                obj_ClsCnd.Add("erhDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                obj_ClsCnd.Add("erhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            '-- If the toDate only is checked      
            If dtpFromDate.Checked = False And dtpToDate.Checked Then
                obj_ClsCnd.Add("erhDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
            End If

            ls_Qry = obj_ClsCnd.GetQuery
            ' As in wf_Query_1701, ORDER BY must stay after GetQuery. Rows are sorted by lead, not
            ' by reassignment date, so one lead's history rows sit together in no set order.
            ls_Qry = ls_Qry & " ORDER BY Enquiry.enqID ASC"

            Return ls_Qry

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Function

#End Region


    ''' <summary>
    ''' Any error from the export is shown in a message box and the cursor is restored, so the form
    ''' stays usable.
    ''' </summary>
    Private Sub tsmiOpen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiOpen.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            '-- export to excel --
            Call wp_ExportToExcel_Open()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses the same error and cursor handling as tsmiOpen_Click, but runs the Save As export.
    ''' </summary>
    Private Sub tsmiSaveAs_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiSaveAs.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            '-- export to excel --
            Call wp_ExportToExcel_SaveAs()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

End Class
