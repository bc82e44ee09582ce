' Picks a default team and assignee for a new enquiry and fills the team and assigned-to combo
' boxes from the database, then saves the enquiry. Each lookup routine builds a SQL string from
' the logged-in employee id gl_EmpID, the chosen assignee wl_Title_empID or a passed team id, and
' runs it through clsDataStore.Access. The result goes either into the shared title fields
' (wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName) or into cboTeam and
' cboEmpAssignedTo as a bound DataTable. Each lookup shows a wait cursor, reports any exception in
' a message box instead of raising it, and restores the arrow cursor afterwards. wp_Save
' validates, adds or edits depending on wl_enqID, and then resets the form through wp_New(0).
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region " Private Variables "

    '__ Form Opening Properties

#End Region

#Region " Has All - Was not logged properly "

    Private Sub wp_set_My_FirstTeam()
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_set_My_FirstTeam()
        '   Description     : Sets the default team of the current employee, or - ALL - when he is in no active team
        '   Parameters      : - None -
        '   Returns         : - None -
        '_______________________________________________________________________________________________

        '_Declarations
        Dim ll_Counter As Long
        Dim ldt_Table As New DataTable
        Dim ls_SQL As String
        Me.Cursor = Cursors.WaitCursor
        Try
            'Count the active teams under which the instance owner is involved 
            ls_SQL = " SELECT Count(t.tID) from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " &
                      " WHERE temp.empID = " & gl_EmpID & " And t.tIsActive = "
            ' The value for True comes from ClsValueParser.BooleanValue, as in every query in this
            ' file, so the active-flag test is built the same way throughout.
            ls_SQL &= ClsValueParser.BooleanValue(True)

            ' Counts how many active teams the current employee is linked to through TeamEmployee;
            ' the result decides between the "ALL" default and a default-team lookup.
            ll_Counter = clsDataStore.Access.GetSingleValue(ls_SQL)

            ' An employee with no active team membership gets the sentinel id -1 with the " - ALL
            ' - " caption; note that -1 is used here, while the no-team case elsewhere in this
            ' file uses 0.
            If ll_Counter = 0 Then
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - ALL - "
            Else
                ' Looks up the employee's own default team (empDefaultTeam_tid), and returns it
                ' only when he is also a member of that team and the team is active.
                ls_SQL = "SELECT t.tID,t.tName " &
                         "from Employee emp LEFT JOIN Team t on emp.empDefaultTeam_tid = t.tID " &
                         "  LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " &
                         " WHERE emp.empID = " & gl_EmpID & " And temp.empID = " & gl_EmpID & " And t.tIsActive = " & ClsValueParser.BooleanValue(True)

                ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)
                ' A row exists only if the default team passes both checks; otherwise the employee
                ' falls back to ALL.
                If ldt_Table.Rows.Count > 0 Then
                    wl_Title_TeamID = ldt_Table.Rows(0)!tID
                    ws_Title_TeamName = ldt_Table.Rows(0)!tName
                Else
                    wl_Title_TeamID = -1
                    ws_Title_TeamName = " - ALL - "
                End If
            End If

        Catch ex As Exception
            ' On failure the title fields keep whatever values they held before the call.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor reset sits after the Try block, so it also runs after an error has been
        ' reported.
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_set_Team_FirstTeam()
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_set_Team_FirstTeam()
        '   Description     : defines a template to create new lead for a perticular users when the admin is 
        '   : TeamLead or his own..I3incase he doesnot owns any team the first team he is involved is selected
        '   Parameters      : - None -
        '   Returns         : - None -
        '_______________________________________________________________________________________________
        '_Declarations
        Dim ldt_Table As New DataTable
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor
        'fetch the top team for that emplyee
        Try 'first select the teams under his own name 

            ' Top 1 combined with the order by tName picks the alphabetically first active team
            ' that the employee owns (Team.empID), not one he is only a member of; for example,
            ' owning "Beta" and "Alpha" gives "Alpha".
            ls_SQL = "SELECT Top 1 tID,tName from Team " &
                      "WHERE empID=" & gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True)
            ls_SQL &= " order by tName "

            ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            'Team is set -- which are under this user

            If ldt_Table.Rows.Count > 0 Then
                ' If the employee owns no active team, the team fields are left exactly as they
                ' were.
                wl_Title_TeamID = ldt_Table.Rows(0)!tID
                ws_Title_TeamName = ldt_Table.Rows(0)!tName
            End If

            'Leave Assigned to Unassigned
            wl_Title_empID = 0
            ' The assignee is cleared whatever the team result; 0 is the same id as the " -
            ' UNASSIGNED - " row that the employee combos add.
            ws_Title_empName = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_Combo_Team()
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_Fill_Combo_Team()
        '   Description     : loads the teams in combo
        '   Parameters      : - None -
        '   Returns         : - None -
        '_______________________________________________________________________________________________

        '_Declarations
        Dim ldt_Table As New DataTable
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor

        Try

            ' Lists every active team regardless of the current employee.
            ls_SQL = "SELECT tID,tName from Team WHERE tIsActive =" & ClsValueParser.BooleanValue(True)

            ' When the form is opened from "Team", only real teams are offered; any other caller
            ' also gets a pseudo-row with tID '0'.
            Select Case CallingFrm
                Case "Team"
                Case Else
                    ' The id 0 here is the no-team value that wp_Set_Team_by_EmmployeeID assigns
                    ' and that wp_Fill_Combo_Employee_By_TeamID_Org treats as "employees shown
                    ' without a team".
                    ls_SQL &= " UNION SELECT '0',' - NO TEAM - '"
            End Select

            ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            cboTeam.DataSource = ldt_Table
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            ' Binding would normally select the first row; setting -1 leaves the combo empty, so
            ' the caller must set the selection itself.
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_Combo_Team_By_Employee()
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_Fill_Combo_Team_By_Employee()
        '   Description     : loads the teams owned by the current employee in combo
        '   Parameters      : - None -
        '   Returns         : - None -
        '_______________________________________________________________________________________________

        '_Declarations
        Dim ldt_Table As New DataTable
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor

        Try

            ' Unlike wp_Fill_Combo_Team, this offers only the active teams the current employee
            ' owns, and adds no " - NO TEAM - " row.
            ls_SQL = "SELECT tID,tName from Team " &
                     "WHERE empID=" & gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True)

            ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            cboTeam.DataSource = ldt_Table
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"
            cboTeam.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Set_Team_by_EmmployeeID()
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_Set_Team_by_EmmployeeID()
        '   Description     : Sets the first team of the selected employee
        '   Parameters      : - None -
        '   Returns         : - None -
        '_______________________________________________________________________________________________

        '_Declarations
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim ldt_Table As New DataTable
            Dim ls_SQL As String

            ' The first half lists active teams in which the selected assignee wl_Title_empID is a
            ' member.
            ls_SQL = "SELECT t.tID, t.tName FROM (Team AS t LEFT JOIN TeamEmployee AS te ON te.tID = t.tID) LEFT JOIN Employee AS emp ON Te.empID= emp.empID " &
                     " WHERE te.empID = " & wl_Title_empID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True)

            ls_SQL &= " UNION "

            ' The second half adds the active teams that assignee owns, with " (Owner)" appended
            ' to the name. Because the two halves produce different names, a team he both owns and
            ' belongs to appears in two rows.
            ls_SQL &= " select t.tID, t.tName + " & "' (Owner)'" &
                      " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.empID=" & wl_Title_empID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True)

            ls_SQL &= " "

            ' The order by applies to the whole union, so row 0 is the alphabetically first team
            ' across both halves.
            ls_SQL &= " order by tName "

            'Fill
            ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            'assign the first team
            If ldt_Table.Rows.Count > 0 Then
                ' The chosen name may carry the " (Owner)" suffix when the first row comes from
                ' the owner half.
                wl_Title_TeamID = ldt_Table.Rows(0)!tID
                ws_Title_TeamName = ldt_Table.Rows(0)!tName
            Else
                ' An assignee with no active team gets id 0, the same id the team combo uses for
                ' its no-team row.
                wl_Title_TeamID = 0
                ws_Title_TeamName = "- NO TEAM -"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_Combo_Employee_By_TeamID_Org(ByVal TeamId As Long)
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_Fill_Combo_Employee_By_TeamID_Org
        '   Description     : to view employees in a org
        '   Parameters      : TeamId as Long [in]
        '   Returns         : - None -
        '_______________________________________________________________________________________________

        '_Declarations
        Dim ldt_Table As New DataTable
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor


        Try
            ' TeamId 0 (the no-team choice) lists active employees who are allowed to receive
            ' leads and are flagged empShowNoTeam, without any team filter.
            If TeamId = 0 Then
                ls_SQL = "SELECT emp.empid, emp.empName " &
                         "FROM Employee AS emp " &
                         " WHERE emp.empShowNoTeam=" & ClsValueParser.BooleanValue(True) &
                         " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) &
                         " AND emp.empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            Else
                '_ Get Employees Of the Team
                ls_SQL = "SELECT te.empID, emp.empName " &
                         "FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID " &
                         "WHERE te.tID = " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) &
                         " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

                ' Adds the team owner, subject to the same active and assign-leads checks; the
                ' name gets a leading space and the " (Owner)" suffix, so an owner who is also a
                ' member appears twice.
                ls_SQL &= " UNION " &
                         "select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" &
                         " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId &
                         " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) &
                         " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""
            End If

            ' Every list ends up with a '0' " - UNASSIGNED - " row, which matches wl_Title_empID =
            ' 0 set by wp_set_Team_FirstTeam.
            ls_SQL &= " UNION SELECT '0',' - UNASSIGNED - '"

            ls_SQL &= " order by emp.empName "

            'Fill
            ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            cboEmpAssignedTo.DataSource = ldt_Table
            cboEmpAssignedTo.ValueMember = "empID"
            cboEmpAssignedTo.DisplayMember = "empName"
            ' Nothing is preselected, so the caller chooses the assignee after filling.
            cboEmpAssignedTo.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the same list as the non-zero branch of wp_Fill_Combo_Employee_By_TeamID_Org but has
    ''' no TeamId = 0 case, so 0 is queried as an ordinary team id and gives only the unassigned row
    ''' unless a team 0 exists.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_By_TeamID_Team(ByVal TeamId As Long)
        '_______________________________________________________________________________________________
        '
        '   Name            : wp_Fill_Combo_Employee_By_TeamID_Team
        '   Description     : to view employees in a Team
        '   Parameters      : TeamId as Long [in]
        '   Returns         : - None -
        '_______________________________________________________________________________________________

        '_Declarations
        Dim ldt_Table As New DataTable
        Dim ls_SQL As String

        Me.Cursor = Cursors.WaitCursor


        Try

            '_ Get Employees Of the Team
            ls_SQL = "SELECT te.empID, emp.empName " &
                     "FROM  (TeamEmployee AS te LEFT JOIN Employee AS emp ON emp.empID = te.empID) LEFT JOIN Team ON Team.tID= te.tID " &
                     "WHERE te.tID = " & TeamId & " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) &
                     " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

            ls_SQL &= " UNION " &
                     "select t.empID, " & "' ' + " & "emp.empName + " & "' (Owner)'" &
                     " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.tid= " & TeamId &
                     " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) &
                     " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""

            ls_SQL &= " UNION SELECT '0',' - UNASSIGNED - '"

            ls_SQL &= " order by emp.empName "

            'Fill
            ldt_Table = clsDataStore.Access.FillStatement(ls_SQL)

            cboEmpAssignedTo.DataSource = ldt_Table
            cboEmpAssignedTo.ValueMember = "empID"
            cboEmpAssignedTo.DisplayMember = "empName"
            cboEmpAssignedTo.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region " Operations "

    Private Sub wp_Save()
        Try
            ' Nothing is saved or reset unless wf_Isvalid returns True.
            If wf_Isvalid() = True Then
                ' A zero wl_enqID marks an enquiry not yet stored, so it is added; any other id is
                ' an existing enquiry.
                If wl_enqID = 0 Then
                    wp_Add()
                Else
                    ' An existing enquiry may be edited only while its status text equals the
                    ' alias for eSysChild.Open.
                    If txtStatus.Text <> GetStatusAlias(eSysChild.Open) Then
                        Dim ls_Message As String = ""
                        ls_Message = "Cannot modify the lead." & vbCrLf & _
                        "As the status of lead is " & txtStatus.Text & "." & vbCrLf & _
                        "For more details contact your system admin or Galbetia."
                        MsgBox(ls_Message, MsgBoxStyle.Exclamation, "SalesTracker")
                        ' Leaving here skips wp_New, so the user's entries stay on screen after
                        ' the refusal.
                        Exit Sub
                    Else
                        wp_Edit()
                    End If

                End If
                ' After a successful add or edit, the form is reset for the next enquiry, focus
                ' returns to the name box and the product grid's first column is hidden again.
                wp_New(0)
                txtName.Focus()
                grdProductDetail.Columns(0).Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        ' The cursor is set back after both success and a reported error, but not when the status
        ' check exits early.
        Me.Cursor = Cursors.Default
    End Sub

#End Region


End Class
