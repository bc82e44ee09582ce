''' <summary>
''' Shows the signed-in employee's profile, read from the database by the shared gl_EmpID. Loading
''' fills the employee's own details, the teams they belong to or own (each with its owner's name
''' added), the active employees who take leads and have this employee as coordinator, and this
''' employee's own coordinator. After the lists are filled, wp_SetControlEdition hides tabs and
''' fields and resizes the form according to lg_Edition. Every close path ends in Me.Close, and
''' FormClosed then clears the shared ObjFrmMyProfile reference.
''' </summary>
Public Class frmMy_Profile
    Implements IMaster

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    ''' <summary>
    ''' Self-join where empC is the signed-in employee and emp is the row its empCoordinator_empID
    ''' points to, so the single value returned is the coordinator's name; when no coordinator is
    ''' set, the text box ends up empty.
    ''' </summary>
    Private Sub wp_SetCoordinator()
        Try
            Dim objCoordinator As String = ""
            Dim strQuery As String = ""
            strQuery = "select emp.empName AS Coordinator From Employee emp LEFT JOIN Employee empC ON empC.empCoordinator_empID =emp.empID where empC.empID=" & gl_EmpID
            objCoordinator = clsDataStore.Access.GetSingleValue(strQuery)
            txtCoordinatorName.Text = objCoordinator
            If objCoordinator = "" Or IsDBNull(objCoordinator) Then
                txtCoordinatorName.Text = ""
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Runs two independent reads: the employee row for the detail text boxes, then the team list
    ''' for lstTeamList; an exception in either shows a message and leaves the later controls
    ''' unfilled.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim dtblEmployee As New DataTable
        Dim dtblTeam As New DataTable

        Try
            Dim strQuery As String = ""

            strQuery = "SELECT emp.empName, emp.empEmail, emp.empMobileNo,t.tName " & _
                        "FROM Employee emp " & _
                        " LEFT JOIN Team t ON t.tID=emp.empDefaultTeam_tid " & _
                        " WHERE emp.empID = " & gl_EmpID

            clsDataStore.Access.FillStatement(strQuery, dtblEmployee)

            ' Only the first row is used, since empID selects one employee; each column is
            ' null-checked so DBNull is never assigned to a Text property.
            If dtblEmployee.Rows.Count > 0 Then
                If dtblEmployee.Rows.Item(0).IsNull("empName") Then
                    txtEmpName.Text = ""
                Else
                    txtEmpName.Text = dtblEmployee.Rows(0).Item("empName")
                    ' The title label is set only when a name exists; otherwise it keeps whatever
                    ' text it already had.
                    lblTitleName.Text = dtblEmployee.Rows(0).Item("empName")
                End If
                If dtblEmployee.Rows.Item(0).IsNull("empEmail") Then
                    txtEmpEmailID.Text = ""
                Else
                    txtEmpEmailID.Text = dtblEmployee.Rows(0).Item("empEmail")
                End If
                If dtblEmployee.Rows.Item(0).IsNull("empMobileNo") Then
                    txtEmpMobileNo.Text = ""
                Else
                    txtEmpMobileNo.Text = dtblEmployee.Rows(0).Item("empMobileNo")
                End If
                If dtblEmployee.Rows.Item(0).IsNull("tName") Then
                    txtDefaultTeam.Text = ""
                Else
                    txtDefaultTeam.Text = dtblEmployee.Rows(0).Item("tName")
                End If
            End If

            'Fill Team List
            strQuery = "SELECT Team.tID,tName " & _
                       " FROM Team" & _
                       " LEFT JOIN TeamEmployee ON Team.tID = TeamEmployee.tID" & _
                       " WHERE TeamEmployee.empID = " & gl_EmpID & _
                       " UNION ALL " & _
                       " SELECT Team.tID,tName" & _
                       " FROM Team " & _
                       " WHERE empID = " & gl_EmpID & _
                       " ORDER BY tName"

            ' The query unions teams joined through TeamEmployee with teams whose own empID is
            ' this employee, sorted by tName; UNION ALL keeps both rows when an employee is both
            ' member and owner of the same team.
            clsDataStore.Access.FillStatement(strQuery, dtblTeam)

            ' For each team, looks up the owner through Team.empID and rewrites tName in place, so
            ' a team "Sales" with no matching owner becomes "Sales (Owner: )".
            For Each row As DataRow In dtblTeam.Rows
                Dim tid As Long = row.Item("tID")
                strQuery = "SELECT Employee.empName" & _
                            " FROM Team " & _
                            " LEFT JOIN Employee ON Employee.empID = Team.empID" & _
                            " WHERE Team.tID = " & tid & ""
                Dim empName As String = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(strQuery)), "", clsDataStore.Access.GetSingleValue(strQuery))
                row.Item("tName") = row.Item("tName") & " (Owner: " & empName & ")"
            Next

            ' Binding happens after the names are rewritten, so the list shows the decorated text
            ' while ValueMember still carries the plain tID.
            lstTeamList.DataSource = dtblTeam
            lstTeamList.DisplayMember = "tName"
            lstTeamList.ValueMember = "tID"

            ' Clears the automatic first-item selection so no team appears chosen; the count check
            ' skips this for an empty list.
            If lstTeamList.Items.Count > 0 Then
                lstTeamList.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Lists the employees this user coordinates, limited to those flagged active and flagged to
    ''' receive leads, with the boolean literals produced by ClsValueParser.BooleanValue so they
    ''' match what the data store expects.
    ''' </summary>
    Private Sub wp_Fill_CoordinatorEmployee()
        Cursor = Cursors.WaitCursor
        Try
            Dim strQuery As String
            Dim dtblEmployee As New DataTable

            strQuery = "SELECT empID,empName" & _
                       " from Employee" & _
                       " WHERE empCoordinator_empID=" & gl_EmpID & " AND empIsActive =" & _
                       ClsValueParser.BooleanValue(True) & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                       ""
            ' This FillStatement overload returns its own DataTable, which replaces the empty one
            ' created above.
            dtblEmployee = clsDataStore.Access.FillStatement(strQuery)
            lstbCoordinatorFor.DataSource = dtblEmployee
            lstbCoordinatorFor.ValueMember = "empID"
            lstbCoordinatorFor.DisplayMember = "empName"
            If lstbCoordinatorFor.Items.Count > 0 Then
                lstbCoordinatorFor.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
        ' The cursor reset sits after the Try block so it runs whether or not an error was
        ' reported.
        Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

    ''' <summary>
    ''' Edition 2, 3, 4 or 7 hides the Team and Coordinatorfor tabs, the coordinator and
    ''' default-team fields, and shrinks the tab control to 535x260 and the form to 597x360. Edition
    ''' 5 hides only the default-team field and sets the tab control to 535x240, leaving the form
    ''' size unchanged. Edition 6, or any value outside 2 to 7, leaves the layout as designed.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Cursor = Cursors.WaitCursor
        Try
            Dim edt As Long = lg_Edition
            Select Case edt
                Case 2 To 7
                    Select Case edt
                        Case 2
                            utcMyProfile.Tabs.Item("Team").Visible = False
                            utcMyProfile.Tabs.Item("Coordinatorfor").Visible = False
                            lblCoordinator.Visible = False
                            txtCoordinatorName.Visible = False
                            lblDefaultTeam.Visible = False
                            txtDefaultTeam.Visible = False
                            utcMyProfile.Size = New System.Drawing.Size(535, 260)
                            Me.Size = New System.Drawing.Size(597, 360)
                        Case 3
                            utcMyProfile.Tabs.Item("Team").Visible = False
                            utcMyProfile.Tabs.Item("Coordinatorfor").Visible = False
                            lblCoordinator.Visible = False
                            txtCoordinatorName.Visible = False
                            lblDefaultTeam.Visible = False
                            txtDefaultTeam.Visible = False
                            utcMyProfile.Size = New System.Drawing.Size(535, 260)
                            Me.Size = New System.Drawing.Size(597, 360)
                        Case 4
                            utcMyProfile.Tabs.Item("Team").Visible = False
                            utcMyProfile.Tabs.Item("Coordinatorfor").Visible = False
                            lblCoordinator.Visible = False
                            txtCoordinatorName.Visible = False
                            lblDefaultTeam.Visible = False
                            txtDefaultTeam.Visible = False
                            utcMyProfile.Size = New System.Drawing.Size(535, 260)
                            Me.Size = New System.Drawing.Size(597, 360)
                        Case 7
                            utcMyProfile.Tabs.Item("Team").Visible = False
                            utcMyProfile.Tabs.Item("Coordinatorfor").Visible = False
                            lblCoordinator.Visible = False
                            txtCoordinatorName.Visible = False
                            lblDefaultTeam.Visible = False
                            txtDefaultTeam.Visible = False
                            utcMyProfile.Size = New System.Drawing.Size(535, 260)
                            Me.Size = New System.Drawing.Size(597, 360)
                        Case 5
                            lblDefaultTeam.Visible = False
                            txtDefaultTeam.Visible = False
                            utcMyProfile.Size = New System.Drawing.Size(535, 240)
                    End Select
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Only toggles the cursor; the empty Try means a size change has no other effect.
    ''' </summary>
    Private Sub frmMy_Profile_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Cursor = Cursors.WaitCursor
        Try

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clearing the shared reference here covers every way the window closes: the button, Escape,
    ''' or the window frame.
    ''' </summary>
    Private Sub frmMy_Profile_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ObjFrmMyProfile = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Escape closes the form only after the user answers Yes; any other answer or key leaves it
    ''' open.
    ''' </summary>
    Private Sub frmMy_Profile_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            If e.KeyValue = Keys.Escape Then
                Dim response As Long = MsgBox("Do you wish to close the window ?", vbQuestion + vbYesNo, "SalesTracker")
                If response = vbYes Then
                    wp_Close()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Order matters: the data loads fill the controls first, so wp_SetControlEdition's hiding and
    ''' resizing act on already populated tabs.
    ''' </summary>
    Private Sub frmMy_Profile_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.WindowState = FormWindowState.Normal
            wp_Fill()
            wp_Fill_CoordinatorEmployee()
            wp_SetCoordinator()
            wp_SetControlEdition()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shared by the Close button and the Escape handler, so both paths trigger the same FormClosed
    ''' cleanup.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the shared gc_BackColor to both the form and its toolstrip so the two surfaces
    ''' match.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.tsMyProfile.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical + vbOKOnly, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The custom renderer is assigned after InitializeComponent because tsMyProfile does not exist
    ''' until the designer code creates it.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.tsMyProfile.Renderer = New ClsToolbarRenderer
    End Sub

End Class
