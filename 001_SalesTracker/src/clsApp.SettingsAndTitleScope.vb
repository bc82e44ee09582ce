Partial Public Class clsApp

    ''' <summary>
    ''' SystemSettingsChild row ids (sscID) of the settings the program reads.
    ''' </summary>
    Public Enum eSettings As Long
        Attachment = 2
        Attachment_S = 3
        Backup = 5
        CustomerSMS = 6
        ''' <summary>
        ''' EmployeeSms (7) and EmployeeMail (9) are the sscIDs that frmAssgin.wp_Notify passes as
        ''' literals when it reads the SMS and mail signatures from sscText5.
        ''' </summary>
        EmployeeSms = 7
        CustomerMail = 8
        EmployeeMail = 9
        FinancialYear = 10
        ReportTitle = 11
    End Enum

    Public Class Generic
        ''' <summary>
        ''' lg_Edition values; EnterpriseTeam is the edition with teams.
        ''' </summary>
        Public Enum eEdition As Long
            ''' <summary>
            ''' The code compares lg_Edition with the literal 5 rather than this member; the value
            ''' equals clsControlPanel.cp_Edition.Professional.
            ''' </summary>
            EnterpriseTeam = 5
        End Enum
    End Class

    Partial Public Class DatePeriod
        ''' <summary>
        ''' Fills the range of a quick-date menu item from its name (tsmiQPreviousWeek,
        ''' tsmiQCurrentToday, tsmiQFinancialYearNext, ...). Returns False for tsmiQAll, which
        ''' stands for no date range.
        ''' </summary>
        Public Shared Function QuickDate(ByVal ItemName As String, ByRef FromDate As Date, ByRef ToDate As Date) As Boolean
            ' Replace removes the tsmiQ prefix, so tsmiQCurrentMonth becomes CurrentMonth and runs
            ' Current.Month; any name with no matching case, tsmiQAll included, falls to Case
            ' Else.
            Select Case ItemName.Replace("tsmiQ", "")
                Case "PreviousWeek" : Previous.Week(FromDate, ToDate)
                Case "PreviousMonth" : Previous.Month(FromDate, ToDate)
                Case "PreviousYear" : Previous.Year(FromDate, ToDate)
                Case "CurrentToday" : Current.Today(FromDate, ToDate)
                Case "CurrentWeek" : Current.Week(FromDate, ToDate)
                Case "CurrentMonth" : Current.Month(FromDate, ToDate)
                Case "CurrentYear" : Current.Year(FromDate, ToDate)
                Case "NextWeek" : [Next].Week(FromDate, ToDate)
                Case "NextMonth" : [Next].Month(FromDate, ToDate)
                Case "NextYear" : [Next].Year(FromDate, ToDate)
                ' A statement cannot start with New in Visual Basic, so Call is needed to run a
                ' method on a fresh FinancialYear instance.
                Case "FinancialYearPrevious" : Call New FinancialYear().Previous(FromDate, ToDate)
                Case "FinancialYearCurrent" : Call New FinancialYear().Current(FromDate, ToDate)
                Case "FinancialYearNext" : Call New FinancialYear().Next(FromDate, ToDate)
                ' This method does not touch FromDate or ToDate on this path, so a caller must not
                ' read them as a range when False comes back.
                Case Else : Return False
            End Select
            Return True
        End Function
    End Class
    ''' <summary>
    ''' The report scope shown in a form's title (tsptitle): the employee and team a My, Team,
    ''' Coordinator, Adhoc or Organization screen shows. -1 for both ids means the whole organisation;
    ''' an employee id of 0 means the whole team.
    ''' </summary>
    Public Class TitleScope

        ''' <summary>
        ''' The scope a screen opens with, as frmReports.wp_set_Title_onLoad sets it.
        ''' </summary>
        Public Shared Sub OnLoad(ByVal CallingFrm As String, ByRef TeamID As Long, ByRef TeamName As String, ByRef EmpID As Long, ByRef EmpName As String, ByRef ShowNoTeam As Boolean)
            Dim dt As DataTable
            Try
                ' Outside edition 5, only My and Organization get a starting scope; for Team,
                ' Coordinator or Adhoc on edition 7, the ByRef values stay as the caller passed
                ' them.
                If lg_Edition <> 5 And CallingFrm <> "My" And CallingFrm <> "Organization" Then Exit Sub
                Select Case CallingFrm
                    Case "My"
                        EmpID = ObjectForm.gl_EmpID
                        EmpName = ObjectForm.gs_EmployeeName
                        ' Outside edition 5, the My scope sets only the employee, and TeamID and
                        ' ShowNoTeam keep their incoming values.
                        If lg_Edition = 5 Then
                            ShowNoTeam = ObjectForm.gb_Employee_ShowNoTeam
                            TeamID = -1
                            TeamName = " - ALL - "
                        End If
                    Case "Organization"
                        ' Organization sets the employee to -1 (everyone), and sets the team to -1
                        ' only in edition 5; neither name is written.
                        EmpID = -1
                        If lg_Edition = 5 Then TeamID = -1
                    Case "Coordinator"
                        ' This takes the first active, lead-assigning employee by name whose
                        ' coordinator is the user; if there is none, Rows(0) throws, the Catch
                        ' below shows the message and every value keeps what it had.
                        dt = clsDataStore.Access.FillStatement_Param("SELECT Top 1 empID,empName,empShowNoTeam from Employee WHERE empCoordinator_empID=@p0" _
                             & " AND empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & " order by empName ", ObjectForm.gl_EmpID)
                        EmpID = dt.Rows(0)("empID")
                        EmpName = dt.Rows(0)("empName")
                        ShowNoTeam = dt.Rows(0)("empShowNoTeam")
                        ' The coordinated employee's first active team by name; with no team row,
                        ' the scope becomes team 0 named "- NO TEAM -".
                        dt = clsDataStore.Access.FillStatement_Param("SELECT t.tID, t.tName FROM  (Team AS t LEFT JOIN TeamEmployee AS te ON te.tID = t.tID) LEFT JOIN Employee AS emp ON Te.empID= emp.empID WHERE te.empID = @p0 AND t.tIsActive = " & ClsValueParser.BooleanValue(True) & " order by t.tName ", EmpID)
                        If dt.Rows.Count > 0 Then
                            TeamID = dt.Rows(0)("tID")
                            TeamName = dt.Rows(0)("tName")
                        Else
                            TeamID = 0
                            TeamName = "- NO TEAM -"
                        End If
                    Case "Team"
                        FirstTeam(TeamID, TeamName, EmpID, EmpName)
                    Case "Adhoc"
                        FirstAdhoc(TeamID, TeamName, EmpID, EmpName)
                End Select
            Catch ex As Exception
                ' Values written before a failure are kept, so a caller can receive a partly set
                ' scope.
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' The first active team (by name) the user owns, with no employee picked.
        ''' </summary>
        Public Shared Sub FirstTeam(ByRef TeamID As Long, ByRef TeamName As String, ByRef EmpID As Long, ByRef EmpName As String)
            Try
                Dim dt As DataTable = clsDataStore.Access.FillStatement_Param("SELECT Top 1 tID,tName from Team WHERE empID=@p0" _
                                      & " AND tIsActive =" & ClsValueParser.BooleanValue(True) & " order by tName ", ObjectForm.gl_EmpID)
                ' When the user owns no active team, TeamID and TeamName keep their incoming
                ' values, but EmpID is still cleared to 0, meaning the whole team.
                If dt.Rows.Count > 0 Then
                    TeamID = dt.Rows(0)("tID")
                    TeamName = dt.Rows(0)("tName")
                End If
                EmpID = 0
                EmpName = ""
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' The first active ad hoc team the user reports for or, when there is none, the first
        ''' active ad hoc employee.
        ''' </summary>
        Public Shared Sub FirstAdhoc(ByRef TeamID As Long, ByRef TeamName As String, ByRef EmpID As Long, ByRef EmpName As String)
            Try
                Dim dt As DataTable
                ' The count covers every AdhocTeam row of the user, active or not; if all those
                ' teams are inactive, the query below returns nothing, no value changes, and the
                ' employee branch is not tried.
                If clsDataStore.Access.FillStatement_Param("SELECT COUNT(*) from AdhocTeam WHERE attReportingTo_EmpID = @p0", ObjectForm.gl_EmpID).Rows(0)(0) > 0 Then
                    dt = clsDataStore.Access.FillStatement_Param("SELECT top 1 t.tID,t.tName from Team t LEFT JOIN AdhocTeam att ON att.tID=t.tID WHERE att.attReportingTo_EmpID=@p0" _
                         & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " ORDER BY t.tName ", ObjectForm.gl_EmpID)
                    If dt.Rows.Count > 0 Then
                        TeamID = dt.Rows(0)("tID")
                        TeamName = dt.Rows(0)("tName")
                        EmpID = 0
                        EmpName = ""
                    End If
                Else
                    ' When the user has no ad hoc team, the scope becomes a single employee with
                    ' team 0 and an empty team name.
                    dt = clsDataStore.Access.FillStatement_Param("SELECT Top 1 emp.empID, emp.empName from Employee emp LEFT JOIN AdhocEmployee ade ON ade.empID = emp.empID WHERE ade.ateReportingTo_EmpID= @p0" _
                         & " And emp.empIsActive = " & ClsValueParser.BooleanValue(True) & " order by emp.empName ", ObjectForm.gl_EmpID)
                    If dt.Rows.Count > 0 Then
                        EmpID = dt.Rows(0)("empID")
                        EmpName = dt.Rows(0)("empName")
                        TeamID = 0
                        TeamName = ""
                    End If
                End If
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
            End Try
        End Sub

        ''' <summary>
        ''' Opens the scope dialog of the edition and CallingFrm with the current scope, as
        ''' frmReports.tsptitle_Click does. Returns True, with the new scope, when OK was pressed.
        ''' </summary>
        Public Shared Function Pick(ByVal CallingFrm As String, ByRef TeamID As Long, ByRef TeamName As String, ByRef EmpID As Long, ByRef EmpName As String, ByRef ShowNoTeam As Boolean) As Boolean
            ' Declared as Object so that pTeamID, pEmpID and the other properties bind late on
            ' whichever dialog is chosen; each dialog must expose the properties used on it below.
            Dim o As Object
            ' Outside edition 5 the "_Others" suffix leaves Organization_Others as the only match,
            ' so Team on edition 7 becomes Team_Others and returns False without a dialog.
            Select Case If(lg_Edition = 5, CallingFrm, CallingFrm & "_Others")
                Case "My" : o = New frmSetTitleMy
                Case "Team" : o = New frmSetTitleTeam
                Case "Coordinator" : o = New frmSetTitleCoordinator
                Case "Adhoc" : o = New frmSetTitleAdhoc
                Case "Organization" : o = New frmSetTitleOrganization
                Case "Organization_Others" : o = New frmSetTitleOrganization_Others
                Case Else : Return False
            End Select
            ' The Organization_Others dialog has no team properties set or read, and the My dialog
            ' gets ShowNoTeam in place of an employee id.
            Dim lb_NoTeam As Boolean = TypeOf o Is frmSetTitleOrganization_Others
            Dim lb_NoEmp As Boolean = TypeOf o Is frmSetTitleMy
            If Not lb_NoTeam Then o.pTeamID = TeamID
            If lb_NoEmp Then o.pEmpShowNoTeam = ShowNoTeam Else o.pEmpID = EmpID
            o.ShowDialog()
            ' On cancel, every ByRef value is still untouched, because none is written before this
            ' line.
            If Not o.pIsOkAction Then Return False
            ' In a single-line If, every statement after Then joined by the colon runs only when
            ' the condition holds, so both the id and the name are skipped together.
            If Not lb_NoTeam Then TeamID = o.pTeamID : TeamName = o.pTeamName
            If Not lb_NoEmp Then EmpID = o.pEmpID : EmpName = o.pEmpName
            ' Only the Coordinator and Organization dialogs return ShowNoTeam; My receives it but
            ' its value is not read back here.
            If TypeOf o Is frmSetTitleCoordinator OrElse TypeOf o Is frmSetTitleOrganization Then ShowNoTeam = o.pEmpShowNoTeam
            Return True
        End Function
    End Class
End Class
