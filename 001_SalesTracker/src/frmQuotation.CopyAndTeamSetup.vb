' Turns a loaded quotation into an unsaved copy, decides which team and employee combos stay
' editable for that copy, sets the title team and employee when the form loads, and handles small
' UI actions such as rounding, printing, shortcuts and painting. The copy path runs from the menu
' click into wp_CreateCopy. That method checks the lead status, clears the header key wl_qhID, and
' zeroes the key of each product, tax and terms row while flagging it IsDirty. Depending on
' CallingMenu, it may refill the combos through wp_Fill_My_team, wp_Fill_CoordinatorEmployee,
' wp_Fill_Combo_Employee_By_TeamID_Team, or wp_Fill_Combo_Team with wp_Fill_Combo_Employee_Blank.
' wp_set_Title_onLoad fills the shared wl_Title_, ws_Title_ and wb_Title_ fields from lg_Edition
' and CallingMenu, and in the coordinator case the employee must be chosen before the team lookup
' reads it. Most methods show exceptions in a critical message box and wrap their work in the wait
' cursor.
Partial Public Class frmQuotation
    Inherits System.Windows.Forms.Form

#Region "Variable Declaration"

#End Region

    ''' <summary>
    ''' The cursor is reset after the Try, so it returns to the arrow whether the copy succeeds, is
    ''' refused or throws.
    ''' </summary>
    Private Sub tsmiCreateCopy_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiCreateCopy.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Call wp_CreateCopy()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only reads from the database and changes form state; nothing is saved here. A refusal exits
    ''' before any reset step, so the loaded quotation stays untouched in that case.
    ''' </summary>
    Private Sub wp_CreateCopy()
        Me.Cursor = Cursors.WaitCursor

        Try


            Dim ls_sql As String = ""

            ' A zero header key means no saved quotation is loaded, so there is nothing to copy.
            If wl_qhID = 0 Then
                MsgBox("Please select quotation to create a copy", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            Dim ll_EnquiryStatus As Long

            ' The status comes from the Enquiry row of the form's lead wl_LeadID, not from the
            ' quotation header.
            ls_sql = "Select enqStatus_syscID FROM Enquiry WHERE enqID= " & wl_LeadID
            ll_EnquiryStatus = clsDataStore.Access.GetSingleValue(ls_sql)

            ' Copies are refused for closed leads, and each of the three statuses appends its own
            ' reason line to the shared first line of the message.
            If ll_EnquiryStatus = Constants.eLEADSTATUS.Won Or ll_EnquiryStatus = Constants.eLEADSTATUS.Lost Or ll_EnquiryStatus = Constants.eLEADSTATUS.Cancel Then
                Dim ls_TextMessage As String = "You can not create copy of lead." & vbCrLf

                Select Case ll_EnquiryStatus
                    Case Constants.eLEADSTATUS.Won
                        ls_TextMessage = ls_TextMessage & "Lead is marked as Won."
                    Case Constants.eLEADSTATUS.Lost
                        ls_TextMessage = ls_TextMessage & "Lead is marked as Lost."
                    Case Constants.eLEADSTATUS.Cancel

                        ls_TextMessage = ls_TextMessage & "Lead is marked as Cancel."
                End Select

                MsgBox(ls_TextMessage, MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Try
            End If

            ' From here on, the form no longer points at the source quotation, and with wl_qhID at
            ' 0 the Ctrl+L lead shortcut in txtLead_KeyDown stops refusing changes.
            wl_qhID = 0
            ' For example, "Q-105" becomes "Q-105-Copy". The change also fires
            ' txtQuotno_TextChanged, which switches to the bold style because the text is no
            ' longer "auto".
            txtQuotno.Text = txtQuotno.Text & "-Copy"

            ' With nothing selected, SelectedValue is Nothing, which converts to 0 and sends
            ' control into the no-team branch.
            Dim ll_TeamsID As Long = cboTeam.SelectedValue
            Dim ll_EmployeeID As Long = cboCreatedBy.SelectedValue
            Dim lb_IsEmployeeActive As Boolean
            ' With no team, only the employee's active flag matters, and only for the Organization
            ' menu: an active employee locks both combos, while an inactive one unlocks them so
            ' the user can choose others.
            If ll_TeamsID = 0 Then
                'No Need To Check If Selected team is mathced with selected employee - Code Copied and modified from wp_Select_Corrospond_Team_By_EmployeeID
                ls_sql = "SELECT empIsActive FROM Employee WHERE empID=  " & ll_EmployeeID
                lb_IsEmployeeActive = clsDataStore.Access.GetSingleValue(ls_sql)

                Select Case CallingMenu
                    Case CallingMenuList.Organization
                        If lb_IsEmployeeActive Then
                            cboTeam.Enabled = False
                            cboCreatedBy.Enabled = False
                        Else
                            cboTeam.Enabled = True
                            cboCreatedBy.Enabled = True
                        End If

                End Select
            Else

                Dim ll_TeamsID_EmployeeFinal As Long

                'get the employee from the team that matches with empid ot if empid is team owner get that team,even inactive employee who is team owner should get selected in the list

                ls_sql = "Select teID FROM TeamEmployee AS te " & _
                         "INNER JOIN Team AS t ON t.tID=te.tID INNER JOIN Employee emp ON emp.empID=te.empID WHERE te.tID=" & ll_TeamsID & _
                      " AND (te.empID=" & ll_EmployeeID & " OR t.empID=" & ll_EmployeeID & ") " & _
                      " AND emp.empIsActive=" & ClsValueParser.BooleanValue(True) & " " & _
                      " AND t.tIsActive =" & ClsValueParser.BooleanValue(True) & ""
                ' A nonzero result means the selected team and employee still form an active
                ' pairing, so the combos stay locked. A zero result reopens them in the
                ' menu-specific cases below.
                ll_TeamsID_EmployeeFinal = clsDataStore.Access.GetSingleValue(ls_sql)

                'no need to check if selected team is mathced with selected employee - Code Copied and modified from wp_Select_Corrospond_Team_By_EmployeeID
                Select Case CallingMenu
                    ' In MyLead, the employee combo is locked in both outcomes. The team combo is
                    ' refilled and cleared only when the pairing failed.
                    Case CallingMenuList.MyLead

                        cboCreatedBy.Enabled = False

                        If IsDBNull(ll_TeamsID_EmployeeFinal) Or ll_TeamsID_EmployeeFinal = 0 Then
                            cboTeam.Enabled = True
                            wp_Fill_My_team()
                            cboTeam.SelectedIndex = -1
                        Else
                            cboTeam.Enabled = False
                        End If

                    ' In Coordinator, the team is left alone. A failed pairing refills the
                    ' employee list with the coordinator's own assignable employees and clears the
                    ' selection.
                    Case CallingMenuList.Coordinator

                        If IsDBNull(ll_TeamsID_EmployeeFinal) Or ll_TeamsID_EmployeeFinal = 0 Then
                            cboCreatedBy.Enabled = True
                            wp_Fill_CoordinatorEmployee()
                            cboCreatedBy.SelectedIndex = -1
                        Else
                            cboCreatedBy.Enabled = False
                        End If


                    ' In Team, a failed pairing refills employees for the current user gl_EmpID
                    ' and clears both combos. The employee Text is blanked too, so no typed text
                    ' remains after the index reset.
                    Case CallingMenuList.Team

                        If IsDBNull(ll_TeamsID_EmployeeFinal) Or ll_TeamsID_EmployeeFinal = 0 Then
                            cboTeam.Enabled = True
                            cboCreatedBy.Enabled = True
                            wp_Fill_Combo_Employee_By_TeamID_Team(gl_EmpID)
                            cboTeam.SelectedIndex = -1
                            cboCreatedBy.SelectedIndex = -1
                            cboCreatedBy.Text = ""
                        Else
                            cboTeam.Enabled = False
                            cboCreatedBy.Enabled = False
                        End If


                    ' In Lead_Filter, a failed pairing reloads the full team list and binds the
                    ' employee combo to an empty table, leaving both unselected.
                    Case CallingMenuList.Lead_Filter

                        If IsDBNull(ll_TeamsID_EmployeeFinal) Or ll_TeamsID_EmployeeFinal = 0 Then
                            cboTeam.Enabled = True
                            cboCreatedBy.Enabled = True
                            wp_Fill_Combo_Team()
                            cboTeam.SelectedIndex = -1


                            wp_Fill_Combo_Employee_Blank()
                            cboCreatedBy.SelectedIndex = -1
                            cboCreatedBy.Text = ""
                        Else
                            cboTeam.Enabled = False
                            cboCreatedBy.Enabled = False
                        End If
                End Select


            End If



            ' Zeroing each detail key (qdID, qtaxID, qtID) and setting IsDirty makes every row
            ' look new and changed, matching the zeroed header key. The row values are kept, so
            ' the copy carries the same lines.
            For Each myRow As DataRow In wodt_Qproducts.Rows
                myRow("qdID") = 0
                myRow("IsDirty") = True
            Next

            For Each myrow As DataRow In wodt_Qtax.Rows
                myrow("qtaxID") = 0
                myrow("IsDirty") = True
            Next

            For Each myrow As DataRow In wodt_TermsDetails.Rows
                myrow("qtID") = 0
                myrow("IsDirty") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The empID = 0 filter returns only an employee whose key is 0, if any. The combo keeps the
    ''' same empID/empName binding shape as the other employee fills.
    ''' </summary>
    Private Sub wp_Fill_Combo_Employee_Blank()
        Dim lt_Employee As New DataTable

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_SQL As String = "SELECT empID,empName from Employee WHERE empID= 0"

            lt_Employee = clsDataStore.Access.FillStatement(ls_SQL)

            cboCreatedBy.DataSource = lt_Employee
            cboCreatedBy.ValueMember = "empID"
            cboCreatedBy.DisplayMember = "empName"
            ' Setting SelectedIndex to -1 after binding clears the selection that assigning a
            ' DataSource would otherwise leave on the first row.
            cboCreatedBy.SelectedIndex = -1
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Same filter as wp_set_Coordinator_FirstEmployee: active employees who take leads and whose
    ''' coordinator is the current user. Unlike that method, all matches are listed, in query order.
    ''' </summary>
    Private Sub wp_Fill_CoordinatorEmployee()

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim lt_Employee As New DataTable

            Dim ls_SQL As String = "SELECT empID,empName from Employee WHERE empCoordinator_empID=" & gl_EmpID & " AND empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & ""


            lt_Employee = clsDataStore.Access.FillStatement(ls_SQL)

            cboCreatedBy.DataSource = lt_Employee
            cboCreatedBy.ValueMember = "empID"
            cboCreatedBy.DisplayMember = "empName"
            cboCreatedBy.SelectedIndex = -1
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Val reads the leading number of each box, so empty or non-numeric text counts as 0.
    ''' </summary>
    Private Sub btnRound_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRound.Click
        Try
            Dim TotalAmount As Double = Val(txtGrossTotal.Text) + Val(txtTaxAmount.Text)
            Dim Rounding As Double

            ' Example: for 1234.56, Int gives 1234, and the fraction 0.5599… rounds to 0.56, so
            ' txtRounding shows -0.56. Int floors, so -10.3 gives a fraction of 0.7 and shows
            ' -0.7.
            Rounding = TotalAmount - Int(TotalAmount)
            txtRounding.Text = -Math.Round(Rounding, 2)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Plain paper passes True to wp_GetReport, and the letterhead handler below passes False.
    ''' </summary>
    Private Sub tsmiPlainPaper_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiPlainPaper.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            Call wp_GetReport(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiLetterHead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLetterHead.Click
        Me.Cursor = Cursors.WaitCursor

        Try

            Call wp_GetReport(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opened modally, so this handler waits until the calculator closes.
    ''' </summary>
    Private Sub tsmiReverseCalculator_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiReverseCalculator.Click
        Try
            Dim newform As New frmReverseCalculation
            newform.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The "auto" placeholder shows in grey regular Tahoma. Any other text, including a "-Copy"
    ''' suffix, uses the bold style in the same blue as the border painted in utpcGeneral_Paint.
    ''' </summary>
    Private Sub txtQuotno_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQuotno.TextChanged
        Me.Cursor = Cursors.WaitCursor

        Try
            If txtQuotno.Text = "auto" Then
                txtQuotno.ForeColor = Color.DarkGray
                txtQuotno.Font = New Font("Tahoma", 9.75, FontStyle.Regular)
            Else
                txtQuotno.ForeColor = Color.FromArgb(37, 107, 142)
                txtQuotno.Font = New System.Drawing.Font("Bookman Old Style", 12.0!, System.Drawing.FontStyle.Bold)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' KeyData must equal exactly Control+L, so Ctrl+Shift+L does not match. The shortcut works
    ''' only when the add-customer button itself is enabled and visible.
    ''' </summary>
    Private Sub txtCusName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtCusName.KeyDown
        Try
            If e.Control = True Then
                Select Case e.KeyData

                    Case Keys.Control Or Keys.L
                        If btnAddCustomer.Enabled And btnAddCustomer.Visible Then Call wp_Add_Customer()

                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The rectangle lies 2 px outside the quotation box and reaches further right and down.
    ''' DrawBorder takes the left, top, right and bottom sides in that order, so only the bottom
    ''' gets a visible 1 px line.
    ''' </summary>
    Private Sub utpcGeneral_Paint(ByVal sender As Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles utpcGeneral.Paint
        'To Set Top Right Corner for Quotation
        Try
            Dim LR_Quot As Rectangle
            LR_Quot = New Rectangle(txtQuotno.Location.X - 2, txtQuotno.Location.Y - 2, txtQuotno.Width + 5, txtQuotno.Height + 8)
            ControlPaint.DrawBorder(e.Graphics, LR_Quot, Color.White, 0, ButtonBorderStyle.None, Color.White, 0, ButtonBorderStyle.None, Color.White, 0, ButtonBorderStyle.None, Color.FromArgb(37, 107, 142), 1, ButtonBorderStyle.Solid)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub txtLead_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtLead.KeyDown
        Try
            If e.Control = True Then
                Select Case e.KeyData

                    Case Keys.Control Or Keys.L
                        If btnLeadOpen.Enabled And btnLeadOpen.Visible Then
                            ' Once the quotation has a header key, its lead is fixed, and Exit Sub
                            ' also skips the key suppression below.
                            If wl_qhID <> 0 Then
                                MsgBox("Lead can not be modified, as Quotation is already generated.", MsgBoxStyle.Exclamation, "SalesTracker")
                                Exit Sub
                            End If

                            Dim ls_openleadform As New frmQuotationShowLead
                            ' The dialog gets the same menu context as this form.
                            ls_openleadform.CallingMenu = Me.CallingMenu
                            ls_openleadform.ShowDialog()
                        End If
                End Select
            End If

            ' Reached for every key except the refused Ctrl+L path, so typed keys never reach
            ' txtLead's text. The lead changes only through the dialog.
            e.SuppressKeyPress = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' The hover and leave handlers only swap the close button's text colour between firebrick and
    ''' black.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Closing only hides the search box, so it can be shown again without rebuilding it.
            ultraSearchBox.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Edition 5 sets both the title employee and the title team per menu, while other editions set
    ''' only the employee. In this file, -1 is paired with the "ALL" labels.
    ''' </summary>
    Private Sub wp_set_Title_onLoad()

        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then

                Select Case CallingMenu
                    Case CallingMenuList.MyLead
                        wl_Title_empID = gl_EmpID
                        ws_Title_empName = gs_EmployeeName
                        wb_Title_Employee_ShowNoTeam = gb_Employee_ShowNoTeam

                        wl_Title_TeamID = -1
                        ws_Title_TeamName = " - ALL - "
                    Case CallingMenuList.Coordinator
                        ' The order matters: wp_Set_Team_by_EmmployeeID builds its query from
                        ' wl_Title_empID, which the first call sets.
                        wp_set_Coordinator_FirstEmployee()
                        wp_Set_Team_by_EmmployeeID()
                    Case CallingMenuList.Team
                        ' The Team menu starts on the user's first owned team, and that method
                        ' clears the title employee.
                        wp_set_Team_FirstTeam()
                    Case CallingMenuList.Lead_Filter
                        wl_Title_TeamID = -1
                        wl_Title_empID = -1
                End Select
            Else

                Select Case CallingMenu
                    Case CallingMenuList.MyLead
                        wl_Title_empID = gl_EmpID
                        ws_Title_empName = gs_EmployeeName
                    Case CallingMenuList.Lead_Filter
                        wl_Title_empID = -1
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts active teams the user belongs to. The WHERE on temp.empID drops unmatched rows, so
    ''' the LEFT JOIN behaves like an inner join. Both outcomes set the team id to -1, and only the
    ''' label differs.
    ''' </summary>
    Private Sub wp_set_My_FirstTeam()

        Dim Ll_Count As Long
        Dim lt_Team As New DataTable

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_SQL As String
            ls_SQL = " SELECT Count(t.tID) " & _
                    " from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " & _
                    " WHERE temp.empID = " & gl_EmpID & " And t.tIsActive = " & ClsValueParser.BooleanValue(True)

            Ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)

            If Ll_Count = 0 Then
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - NO TEAM - "
            Else
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - ALL TEAM - "
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub wp_set_Coordinator_FirstEmployee()

        Dim lt_Employee As New DataTable

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_SQL As String

            ' TOP 1 with ORDER BY empName picks the alphabetically first assignable employee.
            ls_SQL = "SELECT Top 1 empID,empName,empShowNoTeam from Employee " & _
                    "WHERE empCoordinator_empID=" & gl_EmpID & " AND empIsActive =" & ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                    " order by empName "

            lt_Employee = clsDataStore.Access.FillStatement(ls_SQL)

            ' With no matching employee, Rows(0) throws, the message box shows, and the title
            ' fields keep their earlier values.
            wl_Title_empID = lt_Employee.Rows(0).Item("empID")
            ws_Title_empName = lt_Employee.Rows(0).Item("empName")
            wb_Title_Employee_ShowNoTeam = lt_Employee.Rows(0).Item("empShowNoTeam")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    
    Private Sub wp_Set_Team_by_EmmployeeID()
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim lt_Team As New DataTable

            Dim ls_SQL As String

            ' Member and owned teams are taken only if tIsActive. A team the employee both belongs
            ' to and owns appears twice, because " (Owner)" makes the names differ and UNION does
            ' not merge them.
            ls_SQL = "SELECT t.tID, t.tName FROM (Team AS t LEFT JOIN TeamEmployee AS te ON te.tID = t.tID) LEFT JOIN Employee AS emp ON Te.empID= emp.empID " & _
                               "WHERE te.empID = " & wl_Title_empID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True)

            ls_SQL = ls_SQL & " UNION "

            ls_SQL = ls_SQL & " select t.tID, t.tName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.empID=" & wl_Title_empID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            ' The ORDER BY applies to the whole UNION and sorts by the first select's tName
            ' column. For example, "Alpha" sorts before "Alpha (Owner)", so a membership row wins
            ' over an owner row for the same team.
            ls_SQL = ls_SQL & " order by tName "

            lt_Team = clsDataStore.Access.FillStatement(ls_SQL)

            If lt_Team.Rows.Count > 0 Then
                wl_Title_TeamID = lt_Team.Rows(0).Item("tID")
                ws_Title_TeamName = lt_Team.Rows(0).Item("tName")
            Else
                ' No active team for the employee gives team id 0 with a "NO TEAM" label, unlike
                ' the -1 used by the ALL labels.
                wl_Title_TeamID = 0
                ws_Title_TeamName = "- NO TEAM -"
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_set_Team_FirstTeam()


        Dim lt_Team As New DataTable
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_SQL As String

            ls_SQL = "SELECT Top 1 tID,tName from Team " & _
                "WHERE empID=" & gl_EmpID & " AND tIsActive =" & ClsValueParser.BooleanValue(True) & _
                " order by tName "

            lt_Team = clsDataStore.Access.FillStatement(ls_SQL)

            ' First active team owned by the current user, by name. With none, the team is left
            ' unset.
            If lt_Team.Rows.Count > 0 Then
                wl_Title_TeamID = lt_Team.Rows(0).Item("tID")
                ws_Title_TeamName = lt_Team.Rows(0).Item("tName")
            End If

            ' The title employee is cleared whether or not a team was found, so the Team view
            ' starts with no employee chosen.
            wl_Title_empID = 0
            ws_Title_empName = ""

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
