''' <summary>
''' Lists open leads (Enquiry rows with enqStatus_syscID 0) in a grid and lets the user search them,
''' view one, or close one through frmUpdateEnquiry. The CallingFrm text ("My", "Team",
''' "Coordinator" or "Organization") is set before load. Together with the global edition number
''' lg_Edition, it decides the rights module, the title, and the employee and team filters that
''' every grid query applies. On load, the title state fields are seeded first, then rights, the
''' search combos, the grid fill and the column styling. The search panel, the title dialogs and the
''' close-lead dialog all end by rebuilding the grid from that same title state. wl_enqID carries
''' the picked lead id between grid clicks and the action buttons.
''' </summary>
Public Class frmEnquiryStatus
    Implements ITransaction

    ''' <summary>
    ''' Lead id of the grid row last picked, stored as text from CInt of column 0. Every refill
    ''' resets it to 0, so the action buttons ask for a fresh pick.
    ''' </summary>
    Private wl_enqID As String
    ''' <summary>
    ''' Rights flags filled by wf_CheckModuleRights in wp_CheckRightsOnLoad. They decide whether
    ''' btnUpdateEnquiry and btnUpadate are enabled.
    ''' </summary>
    Private bw_Add, bw_Modify, bw_Delete As Boolean
    ''' <summary>
    ''' Module id chosen on load from CallingFrm. It picks the base query in btnSearch_Click and
    ''' btnShowAll_Click.
    ''' </summary>
    Private wl_ModID As Long
    ''' <summary>
    ''' Mouse position inside uegbEC at the last left-button press, kept as the drag anchor for
    ''' moving the search panel.
    ''' </summary>
    Private ll_mloc As New Point
    Private ls_callingfrm As String
    ''' <summary>
    ''' Set by the opener before the form loads. Every Select Case on it matches exact text, so any
    ''' other value leaves titles, filters and rights at their defaults.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal value As String)
            ls_callingfrm = value
        End Set
    End Property

    ''' <summary>
    ''' Title state: the employee and team ids and names that wp_SetIcon shows and that wp_Fill and
    ''' wp_Search filter on. -1 stands for all. In the Team and Organization branches, an employee
    ''' id of 0 stands for the whole team.
    ''' </summary>
    Private wl_Title_empID As Long
    Private ws_Title_empName As String
    Private wl_Title_TeamID As Long
    Private ws_Title_TeamName As String
    ''' <summary>
    ''' Passed into and read back from the title dialogs for "My", "Coordinator" and "Organization".
    ''' </summary>
    Private wb_Title_Employee_ShowNoTeam As Boolean


    ''' <summary>
    ''' Styles columns by position, matching the SELECT order of wp_Fill: 0 lead id, 1 date, 2
    ''' formatted time (hidden), 3 name, 4 contact, 5 amount, 6 source, 7 region, 8 team, 9
    ''' employee, 10 to 13 address, telephone, email and customer type (hidden), 14 notes. Adding or
    ''' moving a column in that SELECT shifts every header after it. It must run after the grid is
    ''' bound, as frmEnquiryStatus_Load does.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' 1. Set Header Font 
            grdOpenEnquiry.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)

            ' 2. Set Columns width and visibility and alignment and Read only
            With grdOpenEnquiry

                .Columns(0).HeaderText = "Lead No"
                .Columns(0).Width = 100
                .Columns(0).ReadOnly = True
                .Columns(0).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(1).HeaderText = "Date"
                .Columns(1).Width = 120
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).Visible = False

                .Columns(3).HeaderText = "Name"
                .Columns(3).Width = 170
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Contact Person"
                .Columns(4).Width = 170
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(5).HeaderText = "Amount"
                .Columns(5).Width = 150
                .Columns(5).ReadOnly = True
                .Columns(5).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' The source column is hidden only in edition 1. Region shows in editions 4, 5 and
                ' 7, and team shows only in edition 5, the one whose query joins Team.
                If lg_Edition = 1 Then
                    .Columns(6).Visible = False
                Else
                    .Columns(6).HeaderText = "Source"
                    .Columns(6).Width = 150
                    .Columns(6).ReadOnly = True
                    .Columns(6).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                End If


                If lg_Edition = 5 Or lg_Edition = 7 Or lg_Edition = 4 Then
                    .Columns(7).HeaderText = "Region"
                    .Columns(7).Width = 150
                    .Columns(7).ReadOnly = True
                    .Columns(7).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(7).Visible = False
                End If

                If lg_Edition = 5 Then
                    .Columns(8).HeaderText = "Team"
                    .Columns(8).Width = 150
                    .Columns(8).ReadOnly = True
                    .Columns(8).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                Else
                    .Columns(8).HeaderText = "Team"
                    .Columns(8).Visible = False
                End If

                .Columns(9).HeaderText = "Assigned To"
                .Columns(9).Width = 170
                .Columns(9).ReadOnly = True
                .Columns(9).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(10).Visible = False
                .Columns(11).Visible = False
                .Columns(12).Visible = False
                .Columns(13).Visible = False
                .Columns(14).HeaderText = "Notes"
                .Columns(14).Width = 200
                .Columns(14).ReadOnly = True
                .Columns(14).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Rights are looked up only for a real profile. A gl_ProfileID of -1 skips the whole check and
    ''' leaves the buttons as the designer set them.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If gl_ProfileID <> -1 Then
                ' Each calling context checks rights against its own closure module. Any other
                ' CallingFrm leaves the rights flags untouched.
                Select Case CallingFrm
                    Case "My"
                        wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_CLOSURE, bw_Add, bw_Modify, bw_Delete)
                    Case "Team"
                        wf_CheckModuleRights(g_enmModule.TEAMLEAD_CLOSURE, bw_Add, bw_Modify, bw_Delete)
                    Case "Coordinator"
                        wf_CheckModuleRights(g_enmModule.COORDINATORCCLOSURE, bw_Add, bw_Modify, bw_Delete)
                    Case "Organization"
                        wf_CheckModuleRights(g_enmModule.ORGENQUIRYLEAD_CLOSURE, bw_Add, bw_Modify, bw_Delete)
                End Select

                ' Net effect of the two blocks: btnUpdateEnquiry ends enabled exactly when bw_Add
                ' is True. For example, with bw_Add False and bw_Modify True, the first block
                ' disables it and the second block matches neither branch, so it stays disabled.
                If Not bw_Add Then
                    btnUpdateEnquiry.Enabled = False
                ElseIf bw_Add Then
                    btnUpdateEnquiry.Enabled = True
                End If
                If Not bw_Modify And Not bw_Add Then
                    btnUpdateEnquiry.Enabled = False
                ElseIf bw_Modify And bw_Add Then
                    btnUpdateEnquiry.Enabled = True
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Runs on every grid click, so btnUpadate follows bw_Modify as set by the last
    ''' wp_CheckRightsOnLoad. With profile -1 the button is left alone.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If gl_ProfileID <> -1 Then
                If bw_Modify Then
                    btnUpadate.Enabled = True
                ElseIf Not bw_Modify Then
                    btnUpadate.Enabled = False
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Binds the rows of ls_SQL to the grid and clears the selection so no row looks picked;
    ''' callers reset wl_enqID themselves. A failing query shows its message and leaves the previous
    ''' rows on screen.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            Dim ldt_Search As DataTable
            ldt_Search = (clsDataStore.Access.FillStatement(CStr(ls_SQL)))
            grdOpenEnquiry.DataSource = ldt_Search
            grdOpenEnquiry.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub

    ''' <summary>
    ''' Paints the form and tool strip with the global gc_BackColor, and the three SearchBox areas
    ''' as a gradient from that colour to white.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            TlStrip.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderCollapsedAppearance.BackColor2 = Color.White
            SearchBox.HeaderExpandedAppearance.BackColor = gc_BackColor
            SearchBox.HeaderExpandedAppearance.BackColor2 = Color.White
            SearchBox.ContentAreaAppearance.BackColor = gc_BackColor
            SearchBox.ContentAreaAppearance.BackColor2 = Color.White

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the two-line tool strip title from the title state fields. wp_set_Title_onLoad or a
    ''' title dialog must fill those fields first, or the names show empty.
    ''' </summary>
    Private Sub wp_SetIcon()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                ' In edition 5, "My" and "Coordinator" always show employee and team name. At
                ' load, "My" gets " - ALL - " as its team name.
                Select Case CallingFrm
                    Case "My"
                        tsptitle.Text = "My Closure" & ControlChars.NewLine & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        tspIcon.Image = My.Resources.MyMenu2018
                        tspIcon.ToolTipText = "My"
                    Case "Team"
                        tspIcon.Image = My.Resources.Team2022
                        tspIcon.ToolTipText = "Team"
                        ' Both lines may run, and when the employee id is nonzero the second
                        ' overwrites the first. Team 3 with employee 0 gives "Team Closure" over
                        ' the team name and "(All Employees)". With employee 12 it shows that
                        ' employee's name with the team in brackets.
                        If Not wl_Title_TeamID = 0 Then tsptitle.Text = "Team Closure" & ControlChars.NewLine & ws_Title_TeamName & " (All Employees)"
                        If Not wl_Title_empID = 0 Then tsptitle.Text = "Team Closure" & ControlChars.NewLine & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Coordinator"
                        tspIcon.Image = My.Resources.Coordinator2022
                        tspIcon.ToolTipText = "Coordinator"
                        tsptitle.Text = "Coordinator Closure" & ControlChars.NewLine & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                    Case "Organization"
                        tspIcon.Image = My.Resources.OrgMenu2018a
                        tspIcon.ToolTipText = "Organization"
                        ' Uses the same three states that wp_Fill filters on: -1/-1 for all, a
                        ' team with employee 0, or a team and an employee. Any other pair, such as
                        ' team -1 with an employee, leaves the previous title text in place.
                        If wl_Title_TeamID = -1 And wl_Title_empID = -1 Then
                            tsptitle.Text = "Organization Closure" & ControlChars.NewLine & " - ALL - "
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            tsptitle.Text = "Organization Closure" & ControlChars.NewLine & ws_Title_TeamName & " (All Employees)"
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            tsptitle.Text = "Organization Closure" & ControlChars.NewLine & ws_Title_empName & " (" & ws_Title_TeamName & ")"
                        End If
                End Select
            Else
                ' Outside edition 5 there are only two styles. Every CallingFrm other than "My"
                ' gets the Organization icon and title, with employee -1 shown as all.
                If CallingFrm = "My" Then
                    tspIcon.Image = My.Resources.MyMenu2018
                    tspIcon.ToolTipText = "My"
                    tsptitle.Text = "My Closure" & ControlChars.NewLine & ws_Title_empName

                Else
                    tspIcon.Image = My.Resources.OrgMenu2018a
                    tspIcon.ToolTipText = "Organization"
                    If wl_Title_empID = -1 Then
                        tsptitle.Text = "Organization Closure" & ControlChars.NewLine & " - ALL - "
                    Else
                        tsptitle.Text = "Organization Closure" & ControlChars.NewLine & ws_Title_empName
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Rearranges the search panel per edition. Editions 1, 2 and 3 hide the lead-number box and
    ''' move the other fields up, and edition 1 also hides both search-by pairs and narrows the
    ''' panel. Editions 4 and 5 keep the designer layout.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Try
            Select Case lg_Edition
                Case 1
                    lblEnquiryNo.Visible = False
                    txtSEnqNo.Visible = False

                    lblSearchCombo.Visible = False
                    cboSearchCombo.Visible = False
                    cboSearchValue.Visible = False
                    lblSearchText.Visible = False
                    cboSearchText.Visible = False
                    txtSearchValue.Visible = False

                    lblCustomerName.Location = New Point(20, 11)
                    txtSCustomer.Location = New Point(88, 8)

                    txtSCustomer.Size = New Size(192, 23)

                    btnSearchEC.Location = New Point(205, 46)
                    btnSearchAllEC.Location = New Point(19, 46)
                    btnSearchClose.Location = New Point(298, 5)
                    ' Width and height are set while the panel is expanded, then it is collapsed
                    ' again. Keep this order when changing the sizes here or in the cases below.
                    uegbEC.Width = 350
                    uegbEC.Expanded = True
                    uegbEC.Height = 115
                    uegbEC.Expanded = False
                Case 2
                    lblEnquiryNo.Visible = False
                    txtSEnqNo.Visible = False
                    lblSearchText.Location = New Point(17, 45)
                    cboSearchText.Location = New Point(99, 41)
                    txtSearchValue.Location = New Point(240, 41)
                    lblSearchCombo.Location = New Point(17, 75)
                    cboSearchCombo.Location = New Point(99, 70)
                    cboSearchValue.Location = New Point(240, 70)

                    lblCustomerName.Location = New Point(17, 15)
                    txtSCustomer.Location = New Point(99, 13)

                    btnSearchEC.Location = New Point(328, 110)
                    btnSearchAllEC.Location = New Point(20, 110)
                    uegbEC.Expanded = True
                    uegbEC.Height = 180
                    uegbEC.Expanded = False
                    btnSearchClose.Location = New Point(410, 4)
                Case 3
                    lblEnquiryNo.Visible = False
                    txtSEnqNo.Visible = False
                    lblSearchText.Location = New Point(17, 45)
                    cboSearchText.Location = New Point(99, 41)
                    txtSearchValue.Location = New Point(240, 41)
                    lblSearchCombo.Location = New Point(17, 75)
                    cboSearchCombo.Location = New Point(99, 70)
                    cboSearchValue.Location = New Point(240, 70)

                    lblCustomerName.Location = New Point(17, 15)
                    txtSCustomer.Location = New Point(99, 13)

                    btnSearchEC.Location = New Point(326, 110)
                    btnSearchAllEC.Location = New Point(22, 110)
                    btnSearchClose.Location = New Point(410, 4)
                    uegbEC.Expanded = True
                    uegbEC.Height = 180
                    uegbEC.Expanded = False
                Case 4
                Case 5

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

#Region "Transactions"
    '********************************************************************
    ' Name 			: Itransaction
    ' Function 		: iswalid  delete ,save,fill and reterive
    '*********************************************************************
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function
    Private Sub wp_Add() Implements ITransaction.wp_Add

    End Sub
    ''' <summary>
    ''' Only re-applies the load-time rights; the search fields are not emptied. Both search buttons
    ''' call it before they query.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try

            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try
    End Sub
    Private Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub
    Private Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub
    ''' <summary>
    ''' Rebuilds the grid from the title state and ignores the search panel fields, so closing a
    ''' lead or changing the title drops any search filter. Edition 5 joins Team for the real team
    ''' name. Other editions select an empty Team column instead, so the column positions that
    ''' wp_AddTableStyles relies on stay the same.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_SQL As String = ""
        Try

            If lg_Edition = 5 Then
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                         & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                         & ", Enquiry.enqName, " _
                         & " Enquiry.enqContactPerson,Enquiry.enqAmount, Source.usrcName AS [Source], Region.usrcName As [Region], Team.tName, Employee.empName, " _
                         & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName, enqRemarks As [Notes] " _
                         & " FROM ((((Enquiry " _
                         & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID) " _
                         & "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID ) " _
                         & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID ) " _
                         & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID)  LEFT JOIN Team ON Team.tID=Enquiry.tID WHERE Enquiry.enqStatus_syscID = 0 "
            Else
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                       & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                       & ", Enquiry.enqName, " _
                       & " Enquiry.enqContactPerson,Enquiry.enqAmount, Source.usrcName AS [Source], Region.usrcName As [Region], " _
                       & " '' AS Team, Employee.empName, " _
                       & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName, enqRemarks As [Notes] " _
                       & " FROM (((Enquiry " _
                       & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID) " _
                       & "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID ) " _
                       & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID ) " _
                       & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                       & " WHERE Enquiry.enqStatus_syscID = 0 "
            End If

            Dim ldt_Enquiry As DataTable

            ' Edition 5 filters by CallingFrm. For "Team" with team 3 and employee 0, the text
            ' ends "WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.tID =3 AND Enquiry.empID > 0
            ' ORDER BY Enquiry.EnqId DESC". With employee 12 it also gets "AND Enquiry.empID=12".
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_SQL += " AND Enquiry.empID =" & wl_Title_empID
                        ' A team id of -1 is the " - ALL - " team choice, so only the employee
                        ' filter applies. Any other id, including 0, adds a team filter.
                        If wl_Title_TeamID <> -1 Then ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                    Case "Coordinator"
                        ls_SQL += " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID & " "
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        ' Both -1 means the whole organization. Pairs that match no branch add no
                        ' filter either.
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_SQL = ls_SQL
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select
            Else
                ' Outside edition 5 only the employee filter exists, and -1 means all employees.
                If Not wl_Title_empID = -1 Then ls_SQL += " AND Enquiry.empID=" & wl_Title_empID & " "
            End If
            ' Leads with no assigned employee (empID 0 or below) are always left out, and the
            ' newest lead ids come first.
            ls_SQL += " AND Enquiry.empID > 0 ORDER BY Enquiry.EnqId DESC"

            ldt_Enquiry = (clsDataStore.Access.FillStatement(ls_SQL))
            grdOpenEnquiry.DataSource = ldt_Enquiry
            grdOpenEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
#End Region

    ''' <summary>
    ''' Recomputes the caption through gp_SetFormTitle whenever the client area changes size. A
    ''' CallingFrm outside the four known values passes an empty title.
    ''' </summary>
    Private Sub frmEnquiryStatus_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Title As String = ""
        Try
            Select Case CallingFrm
                Case "My"
                    ls_Title = "My Closure"
                Case "Coordinator"
                    ls_Title = "Coordinator Closure"
                Case "Team"
                    ls_Title = "Team Closure"
                Case "Organization"
                    ls_Title = "Organization Closure"
            End Select

            gp_SetFormTitle(Me, ls_Title)


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Ctrl+L and Ctrl+F act only when their tool strip button is both enabled and visible, so the
    ''' keys obey the same rights as the buttons.
    ''' </summary>
    Private Sub frmEnquiryStatus_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim ll_msg As Long
        Try
            ' Closing asks for confirmation first.
            If e.KeyValue = Keys.Escape Then
                ll_msg = MsgBox("Do you wish to close the window ?", CInt(MsgBoxStyle.Question + MsgBoxStyle.YesNo), "SalesTracker")
                If ll_msg = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control = True Then
                Select Case (e.KeyData)
                    Case Keys.Control + Keys.L
                        If btnUpdateEnquiry.Enabled = True And btnUpdateEnquiry.Visible = True Then wp_CloseLead()
                    Case (Keys.Control + Keys.F)
                        If btnShowSearch.Enabled = True And btnShowSearch.Visible = True Then wp_ShowSearch()
                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Order matters here. wp_set_Title_onLoad fills the title state that wp_SetIcon shows and
    ''' wp_Fill filters on, and wp_AddTableStyles needs the columns that exist only after wp_Fill
    ''' binds the grid. wp_SetControlEdition comes last and only moves search panel controls.
    ''' </summary>
    Private Sub frmEnquiryStatus_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try

            Me.Icon = My.Resources.ST_Bg_Icon

            Me.WindowState = FormWindowState.Maximized
            Me.Text = ""

            uegbEC.BringToFront()
            wp_set_Title_onLoad()
            ' Chooses the module from CallingFrm. "Coordinator" and any other value get 0.
            wl_ModID = If(CallingFrm = "My", g_enmModule.MYENQUIRYLEAD_CLOSURE, If(CallingFrm = "Team", g_enmModule.TEAMLEAD_CLOSURE, If(CallingFrm = "Organization", g_enmModule.ORGENQUIRYLEAD_CLOSURE, 0)))
            wp_SetIcon()

            wp_CheckRightsOnLoad()

            wp_FillSearch_Combo()
            wp_FillSearch_Text()
            wp_Fill()
            wp_AddTableStyles()
            wp_SetControlEdition()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Reads the id from the grid's current row after refreshing the modify right. With no rows,
    ''' CurrentRow is Nothing, so the read is skipped and wl_enqID keeps its value.
    ''' </summary>
    Private Sub grdOpenEnquiry_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdOpenEnquiry.CellClick
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_CheckRightsOnGridClick()
            If grdOpenEnquiry.RowCount = 0 Then Exit Try
            wl_enqID = CInt(grdOpenEnquiry.Item(0, grdOpenEnquiry.CurrentRow.Index).Value)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Relies on wl_enqID from the last grid click. Every refill resets it to 0, so a refill forces
    ''' a new click before an update. The dialog gets the id read again from the current row.
    ''' </summary>
    Private Sub btnUpadate_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpadate.Click

        Try
            If IsNothing(wl_enqID) Or wl_enqID = CLng(0) Then
                MsgBox("Please select an Lead", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If

            Dim objfrm As New frmUpdateEnquiry

            objfrm.StaticID = CInt(grdOpenEnquiry.Item(0, grdOpenEnquiry.CurrentRow.Index).Value)
            objfrm.ShowDialog()


            ' Refills from the title state and forgets the pick, since the updated lead may no
            ' longer be open.
            wp_Fill()
            wl_enqID = 0

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Clears the shared ObjFrmEnquiryStatus reference and the one kept for this window's
    ''' CallingFrm, so each context's reference goes back to Nothing once its window closes.
    ''' </summary>
    Private Sub frmEnquiryStatus_closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_enqID = Nothing
            ObjFrmEnquiryStatus = Nothing

            Select Case CallingFrm
                Case "My"
                    ObjFrmEnquiryStatus_My = Nothing
                Case "Team"
                    ObjFrmEnquiryStatus_Team = Nothing
                Case "Coordinator"
                    ObjFrmEnquiryStatus_Coordinator = Nothing
                Case "Organization"
                    ObjFrmEnquiryStatus_Org = Nothing
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' This serves the older SearchBox panel. wl_ModID picks the base query: MYENQUIRYLEAD_CLOSURE
    ''' gives own leads, ORGENQUIRYLEAD_CLOSURE gives all leads, and TEAMLEAD_CLOSURE gives leads of
    ''' teams the user leads, UNION ALL the user's own leads.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Dim ls_SQL As String = ""
        Dim lco_CBuilder As New ClsConditionBuilder()
        Try
            Me.Cursor = Cursors.WaitCursor

            Select Case wl_ModID
                Case g_enmModule.MYENQUIRYLEAD_CLOSURE
                    ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ",Enquiry.enqName, " _
                             & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                             & " WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.Empid=" & gl_EmpID
                Case g_enmModule.ORGENQUIRYLEAD_CLOSURE
                    ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ",Enquiry.enqName,Employee.empName, " _
                             & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                             & " WHERE Enquiry.enqStatus_syscID = 0 "
                Case g_enmModule.TEAMLEAD_CLOSURE
                    ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ", Enquiry.enqName, " _
                             & " Employee.empName,Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (((Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID)" _
                             & " LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) " _
                             & " LEFT JOIN Team ON Team.tID = TeamEmployee.tID" _
                             & " WHERE Enquiry.enqStatus_syscID = 0 AND Team.empID = " & gl_EmpID _
                             & " UNION ALL " _
                             & " SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ", Enquiry.enqName, " _
                             & " Employee.empName,Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID" _
                             & " WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.empID = " & gl_EmpID & ""

            End Select


            lco_CBuilder.BaseQuery = ls_SQL


            ' The lead-number filter applies only to a non-empty numeric entry. Any other text is
            ' ignored and its error cleared, whereas wp_Search rejects it.
            If (Trim(txtSEnquiryNo.Text.Replace("'", "''")) <> "") And IsNumeric(txtSEnquiryNo.Text) Then
                If BasCommon.HasSpecialChr(txtSEnquiryNo.Text) Then
                    errProvider.SetError(Me.txtSEnquiryNo, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                    Return
                Else
                    errProvider.SetError(Me.txtSEnquiryNo, "")
                    lco_CBuilder.Add("enqid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, txtSEnquiryNo.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                errProvider.SetError(Me.txtSEnquiryNo, "")
            End If

            ' Single quotes are doubled before the value reaches the condition builder, the usual
            ' way to keep them inside an SQL string literal. HasSpecialChr rejects entries with
            ' any of the listed characters, and Return leaves the grid unchanged.
            If (txtSName.Text <> "") Then
                If BasCommon.HasSpecialChr(txtSName.Text) Then
                    errProvider.SetError(Me.txtSName, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                    Return
                Else
                    errProvider.SetError(Me.txtSName, "")
                    lco_CBuilder.Add("enqname", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSName.Text.Replace("'", "''"), Nothing, True)
                End If
            Else
                errProvider.SetError(Me.txtSName, "")
            End If

            ' GetQuery returns the base query with the added conditions, and the newest-first
            ' ordering is appended before the grid is filled.
            wp_FillSearchData(lco_CBuilder.GetQuery() & " ORDER BY Enquiry.enqID desc")
            wl_enqID = 0
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
            lco_CBuilder = Nothing
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Reloads the grid for wl_ModID with no field filters. MYENQUIRYLEAD_CLOSURE takes the current
    ''' user's own open leads, ORGENQUIRYLEAD_CLOSURE takes all open leads, and TEAMLEAD_CLOSURE
    ''' takes leads of members of teams whose Team.empID is the current user.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowAll.Click

        Dim ls_SQL As String = ""
        Try
            Me.Cursor = Cursors.WaitCursor
            Select Case wl_ModID
                Case g_enmModule.MYENQUIRYLEAD_CLOSURE
                    ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ", Enquiry.enqName, " _
                             & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                             & " WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.Empid = " & gl_EmpID & " ORDER BY Enquiry.enqID DESC"
                Case g_enmModule.ORGENQUIRYLEAD_CLOSURE
                    ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ", Enquiry.enqName, " _
                             & " Employee.empName,Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                             & " WHERE Enquiry.enqStatus_syscID = 0  ORDER BY Enquiry.enqID DESC"
                Case g_enmModule.TEAMLEAD_CLOSURE
                    ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                             & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                             & ", Enquiry.enqName, " _
                             & " Employee.empName,Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName " _
                             & " FROM (((Enquiry " _
                             & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID) " _
                             & " LEFT JOIN TeamEmployee ON Enquiry.empID = TeamEmployee.empID) " _
                             & " LEFT JOIN Team ON Team.tID = TeamEmployee.tID" _
                             & " WHERE Enquiry.enqStatus_syscID = 0 AND Team.empID = " & gl_EmpID & " ORDER BY Enquiry.enqID DESC"

            End Select

            Dim ldt_Enqdtl As DataTable
            ldt_Enqdtl = (clsDataStore.Access.FillStatement(ls_SQL))
            grdOpenEnquiry.DataSource = ldt_Enqdtl
            grdOpenEnquiry.ClearSelection()
            wl_enqID = 0

            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Me.Close raises frmEnquiryStatus_closing, which clears the shared references.
    ''' </summary>
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try

    End Sub
    Private Sub btnUpdateEnquiry_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnUpdateEnquiry.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_CloseLead()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Shared by the toolbar button and Ctrl+L. The id is always read again from the current row,
    ''' so a stale wl_enqID from an earlier click is never used.
    ''' </summary>
    Private Sub wp_CloseLead()
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdOpenEnquiry.RowCount = 0 Then
                wl_enqID = 0
            Else
                wl_enqID = CInt(grdOpenEnquiry.Item(0, grdOpenEnquiry.CurrentRow.Index).Value)
            End If


            ' With no rows the id is 0, so the user is told and the grid gets an error mark. GoTo
            ' Cm_End then skips the dialog and the refresh and only resets the cursor.
            If IsNothing(wl_enqID) Or wl_enqID = CLng(0) Then
                MsgBox(" Please select an Lead", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdOpenEnquiry, "Please select an Lead")
                GoTo Cm_End
            End If

            Dim objfrm As New frmUpdateEnquiry

            ' The dialog gets the lead id, the date from column 1, and a caption built from the
            ' enqName column, which is looked up by name rather than position. ShowDialog blocks
            ' until the user finishes.
            objfrm.StaticID = CInt(grdOpenEnquiry.Item(0, grdOpenEnquiry.CurrentRow.Index).Value)
            objfrm.pLeadDate = grdOpenEnquiry.Item(1, grdOpenEnquiry.CurrentRow.Index).Value
            objfrm.Text = "Close Lead : " & grdOpenEnquiry.Item("enqName", grdOpenEnquiry.CurrentRow.Index).Value
            objfrm.ShowDialog()
            objfrm.Dispose()

            ' Refills after the modal dialog so a lead that is no longer status 0 drops out of the
            ' list. The pick and the error mark are then cleared.
            wp_Fill()
            wl_enqID = 0
            errProvider.SetError(grdOpenEnquiry, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

Cm_End:
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs a filtered search after re-applying rights. wl_enqID is cleared first so no earlier
    ''' pick survives into the new result.
    ''' </summary>
    Private Sub btnSearchEC_Click(sender As Object, e As EventArgs) Handles btnSearchEC.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wl_enqID = 0
            wp_Clear()

            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' With showAll True, the title-state scope is kept but every search field is skipped; this is
    ''' how btnSearchAllEC lists all open leads of the current view. Exit Sub and Return inside Try
    ''' still run Finally, which resets the cursor.
    ''' </summary>
    Private Sub wp_Search(Optional ByVal showAll As Boolean = False)
        Dim lco_CBuilder As New ClsConditionBuilder()
        Dim ls_SQL As String = ""
        Dim ls_SQLEXTRA As String = ""

        Try
            Me.Cursor = Cursors.WaitCursor
            ' A non-numeric lead number is rejected here, before any SQL is built, and the grid
            ' keeps its rows.
            If (txtSEnqNo.Text <> "") And Not IsNumeric(txtSEnqNo.Text) Then
                errProvider.SetError(txtSEnqNo, "Please enter Numeric value")
                Exit Sub
            Else
                errProvider.SetError(txtSEnqNo, "")
            End If
            ' The column order differs from wp_Fill: Team comes right after the time column,
            ' before the name.
            If lg_Edition = 5 Then
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                         & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                         & ", Team.tNAme, Enquiry.enqName," _
                         & "Enquiry.enqContactPerson, Enquiry.enqAmount," _
                         & "Source.usrcName AS [Source], Region.usrcName As [Region], Employee.empName, " _
                         & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName, enqRemarks As [Notes] " _
                         & " FROM ((((Enquiry " _
                         & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID) " _
                         & "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID ) " _
                         & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID ) " _
                         & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID)  LEFT JOIN Team ON Team.tID=Enquiry.tID WHERE Enquiry.enqStatus_syscID = 0 "
            Else
                ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate," _
                         & ClsFieldParser.FormatTimeField("Enquiry.enqTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                         & ", '' AS Team, Enquiry.enqName," _
                          & "Enquiry.enqContactPerson, Enquiry.enqAmount," _
                         & "Source.usrcName AS [Source], Region.usrcName As [Region], Employee.empName, " _
                         & " Enquiry.enqAddress, Enquiry.enqTelephone, Enquiry.enqEmail, usrChild.usrcName, enqRemarks As [Notes] " _
                         & " FROM (((Enquiry " _
                         & " LEFT JOIN usrChild ON Enquiry.enqCustType_usrcID = usrChild.usrcID) " _
                         & "LEFT JOIN usrChild AS Source ON Enquiry.enqSource_usrcID = Source.usrcID ) " _
                         & " LEFT JOIN usrChild AS Region ON Enquiry.enqRegion_usrcID = Region.usrcID ) " _
                         & " LEFT JOIN Employee ON Employee.empID = Enquiry.empID " _
                         & " WHERE Enquiry.enqStatus_syscID = 0 "
            End If


            ' Applies the same edition 5 scope filters as wp_Fill, so a search never leaves the
            ' employee or team chosen in the title.
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        ls_SQL += " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID

                    Case "Coordinator"
                        ls_SQL += " AND Enquiry.empID =" & wl_Title_empID
                        If wl_Title_TeamID <> -1 Then ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID & " "
                    Case "Team"
                        If wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                        Else
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                    Case "Organization"
                        If wl_Title_empID = -1 And wl_Title_TeamID = -1 Then
                            ls_SQL = ls_SQL
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID = 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                        ElseIf wl_Title_TeamID >= 0 And wl_Title_empID >= 0 Then
                            ls_SQL += " AND Enquiry.tID =" & wl_Title_TeamID
                            ls_SQL += " AND Enquiry.empID=" & wl_Title_empID
                        End If
                End Select


            Else
                ' Outside edition 5, "My" filters on the logged-in gl_EmpID, while Organization
                ' filters only on a positive wl_Title_empID. -1 leaves all employees.
                Select Case CallingFrm
                    Case "My"
                        ls_SQL += " and Enquiry.Empid = " & gl_EmpID
                    Case "Organization"
                        If wl_Title_empID > 0 Then
                            ls_SQL += " and Enquiry.Empid = " & wl_Title_empID
                        End If
                End Select
            End If


            ls_SQL += " AND Enquiry.empID > 0 "



            lco_CBuilder.BaseQuery = ls_SQL

            ' Each text field adds a condition only when filled. An entry with a listed special
            ' character marks its field and returns with the grid unchanged.
            If Not showAll Then
                If (Trim(txtSEnqNo.Text.Replace("'", "''")) <> "") Then
                    If BasCommon.HasSpecialChr(txtSEnqNo.Text) Then
                        errProvider.SetError(Me.txtSEnqNo, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Return
                    Else
                        errProvider.SetError(Me.txtSEnqNo, "")
                        ' The lead number is added as a numeric equality on enqid.
                        lco_CBuilder.Add("enqid", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, txtSEnqNo.Text.Replace("'", "''"), Nothing, True)
                    End If
                Else
                    errProvider.SetError(Me.txtSEnqNo, "")
                End If

                If (txtSCustomer.Text <> "") Then
                    If BasCommon.HasSpecialChr(txtSCustomer.Text) Then
                        errProvider.SetError(Me.txtSCustomer, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Return
                    Else
                        errProvider.SetError(Me.txtSCustomer, "")
                        lco_CBuilder.Add("enqname", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSCustomer.Text.Replace("'", "''"), Nothing, True)
                    End If
                Else
                    errProvider.SetError(Me.txtSCustomer, "")
                End If

                If (txtSearchValue.Text <> "") Then
                    If BasCommon.HasSpecialChr(txtSearchValue.Text) Then
                        errProvider.SetError(Me.txtSearchValue, "A search string cannot contain any of the following characters:" & vbCrLf & "',*,[,]")
                        Return
                    Else
                        errProvider.SetError(Me.txtSearchValue, "")
                        ' The search-by ID picks which column the text is matched against. These
                        ' IDs match the rows built in wp_FillSearch_Text, so renumbering one means
                        ' renumbering the other. With no choice made, no condition is added even
                        ' if text was typed.
                        Select Case cboSearchText.SelectedValue
                            Case 1
                                lco_CBuilder.Add("Enquiry.enqContactPerson", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 2
                                lco_CBuilder.Add("Enquiry.enqAddress", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 3
                                lco_CBuilder.Add("Enquiry.enqTelephone", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 4
                                lco_CBuilder.Add("Enquiry.enqMoblie", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 5
                                lco_CBuilder.Add("Enquiry.enqEmail", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 6
                                lco_CBuilder.Add("Enquiry.enqWebsite", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 7
                                lco_CBuilder.Add("Enquiry.enqRefferredBy", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                            Case 8
                                lco_CBuilder.Add("Enquiry.enqRemarks", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSearchValue.Text.Replace("'", "''"), Nothing, True)
                        End Select
                    End If
                End If


                ' A lookup value filters only when one is selected. The fill routines leave
                ' SelectedIndex at -1, so SelectedValue stays Nothing until the user picks. The
                ' IDs match wp_FillSearch_Combo, and 8 compares against Enquiry.empID.
                If Not IsNothing(cboSearchValue.SelectedValue) Then
                    Select Case cboSearchCombo.SelectedValue
                        Case 1
                            lco_CBuilder.Add("Enquiry.cusID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 2
                            lco_CBuilder.Add("Enquiry.enqCustType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 3
                            lco_CBuilder.Add("Enquiry.enqRegion_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 4
                            lco_CBuilder.Add("Enquiry.enqType_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 5
                            lco_CBuilder.Add("Enquiry.enqSource_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 6
                            lco_CBuilder.Add("Enquiry.enqPriority_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 7
                            lco_CBuilder.Add("Enquiry.enqStage_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                        Case 8
                            lco_CBuilder.Add("Enquiry.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSearchValue.SelectedValue, Nothing, True)
                    End Select
                End If
            End If

            ' GetQuery combines BaseQuery with the conditions collected above, and the newest ids
            ' come first.
            ls_SQL = lco_CBuilder.GetQuery()
            wp_FillSearchData(ls_SQL & " ORDER BY Enquiry.enqID desc")
            wl_enqID = 0
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ls_SQL = Nothing
            lco_CBuilder = Nothing
            Me.Cursor = Cursors.Arrow
        End Try

    End Sub

    ''' <summary>
    ''' Lists every open lead in the current title scope through wp_Search(True), ignoring whatever
    ''' is typed in the panel.
    ''' </summary>
    Private Sub btnSearchAllEC_Click(sender As Object, e As EventArgs) Handles btnSearchAllEC.Click
        Try
            wl_enqID = 0
            wp_Clear()
            wp_Search(True)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub


    Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent, which is what creates TlStrip.
        TlStrip.Renderer = New ClsToolbarRenderer()
        ' Add any initialization after the InitializeComponent() call.

    End Sub

    Private Sub btnShowSearch_Click(sender As Object, e As EventArgs) Handles btnShowSearch.Click
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Toggles the search panel. When shown, it is placed 600 pixels left of the tool strip's right
    ''' edge and 10 below its top: with a right edge at 1400 and top 0 it lands at (800, 10). Focus
    ''' goes to the customer box on open and back to the grid on close.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Try
            If Not uegbEC.Visible Then
                uegbEC.Visible = True
                uegbEC.Expanded = True
                uegbEC.Location = New Point(TlStrip.Right - 600, TlStrip.Top + 10)
                txtSCustomer.Focus()
            Else
                uegbEC.Visible = False
                grdOpenEnquiry.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub uegbEC_MouseDown(sender As Object, e As MouseEventArgs) Handles uegbEC.MouseDown
        Try
            If e.Button = MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' While the left button is held, moves the panel by how far the pointer has moved from the
    ''' press point. Pressed at (10, 5) and now at (15, 8), the panel shifts by (5, 3). Because the
    ''' panel moves with the pointer, later events measure from the same anchor.
    ''' </summary>
    Private Sub uegbEC_MouseMove(sender As Object, e As MouseEventArgs) Handles uegbEC.MouseMove
        Try
            If e.Button = MouseButtons.Left Then
                uegbEC.Location += e.Location - CType(ll_mloc, Size)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' ID 0 "(none)" disables and clears the value box, so wp_Search skips the lookup filter. Any
    ''' other ID enables the box and reloads its list from the matching lookup source.
    ''' </summary>
    Private Sub cboSearchCombo_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True
            End Select

            Select Case cboSearchCombo.SelectedValue
                Case 1
                    wp_FillSearch_CustomerName()
                Case 2
                    wp_FillSearch_CustomerType()
                Case 3
                    wp_FillSearch_Region()
                Case 4
                    wp_FillSearch_LeadType()
                Case 5
                    wp_FillSearch_Source()
                Case 6
                    wp_FillSearch_Priority()
                Case 7
                    wp_FillSearch_LeadStage()
                Case 8
                    wp_FillSearch_AssignedTo()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' ID 0 "(none)" disables and empties the text box, and wp_Search then adds no text condition.
    ''' Other IDs re-enable it with a white background.
    ''' </summary>
    Private Sub cboSearchText_SelectionChangeCommitted(sender As Object, e As EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            Select Case cboSearchText.SelectedValue
                Case 0
                    txtSearchValue.Enabled = False
                    txtSearchValue.BackColor = Color.WhiteSmoke
                    txtSearchValue.Text = ""
                Case Else
                    txtSearchValue.Enabled = True
                    txtSearchValue.BackColor = Color.White
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the search-by-text choices in memory. IDs 1 to 8 must stay aligned with the Select
    ''' Case in wp_Search.
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor
        Dim ldr_Search As DataRow
        Dim ldt_Search As New DataTable
        Try
            ' Columns added without a type hold strings, so SelectedValue is the text "1" to "8".
            ' The Select Case statements compare it with the numbers 1 to 8 through conversion.
            ldt_Search.Columns.Add().ColumnName = "ID"
            ldt_Search.Columns.Add().ColumnName = "SearchByText"


            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 0
            ldr_Search("SearchByText") = "(none)"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 1
            ldr_Search("SearchByText") = "Contact Person"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 2
            ldr_Search("SearchByText") = "Address"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 3
            ldr_Search("SearchByText") = "Telephone"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 4
            ldr_Search("SearchByText") = "Mobile"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 5
            ldr_Search("SearchByText") = "Email"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 6
            ldr_Search("SearchByText") = "Website"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 7
            ldr_Search("SearchByText") = "Reffered By"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 8
            ldr_Search("SearchByText") = "Notes"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ' Sorting goes through DefaultView and ToTable, which returns a new table in
            ' display-text order. Each ID stays with its row, so the order shown changes but the
            ' meanings do not.
            ldt_Search.DefaultView.Sort = "SearchByText ASC"
            ldt_Search = ldt_Search.DefaultView.ToTable

            ' TO CONTROL WHAT FIELDS DISPLAY IN THE SEARCH COMBO
            Select Case lg_Edition
                ' Editions 2 and 3 drop the EmailID, RefferedBy and Mobile entries through
                ' gp_RemoveRow_SearchCombo.
                Case 2
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchFields.EmailID)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchFields.RefferedBy)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchFields.Mobile)
                Case 3
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchFields.EmailID)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchFields.RefferedBy)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchFields.Mobile)
            End Select


            cboSearchText.DataSource = ldt_Search
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            ' Nothing is preselected, so the text filter stays off until the user chooses.
            cboSearchText.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the lookup choices the same way. IDs 1 to 8 must match both
    ''' cboSearchCombo_SelectionChangeCommitted and the lookup Select Case in wp_Search.
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_Search As New DataTable
        Dim ldr_Search As DataRow

        Try
            ldt_Search.Columns.Add().ColumnName = "ID"
            ldt_Search.Columns.Add().ColumnName = "SearchByCombo"


            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 0
            ldr_Search("SearchByCombo") = "(none)"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 1
            ldr_Search("SearchByCombo") = "Customer"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 2
            ldr_Search("SearchByCombo") = "Customer Type"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 3
            ldr_Search("SearchByCombo") = "Region"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 4
            ldr_Search("SearchByCombo") = "Lead Type"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 5
            ldr_Search("SearchByCombo") = "Source"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 6
            ldr_Search("SearchByCombo") = "Priority"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 7
            ldr_Search("SearchByCombo") = "Stage"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldr_Search = ldt_Search.NewRow()
            ldr_Search("ID") = 8
            ldr_Search("SearchByCombo") = "Assigned To"
            ldt_Search.Rows.Add(ldr_Search)
            ldr_Search = Nothing

            ldt_Search.DefaultView.Sort = "SearchByCombo ASC"
            ldt_Search = ldt_Search.DefaultView.ToTable

            ' TO CONTROL WHAT FIELDS DISPLAY IN THE SEARCH COMBO
            Select Case lg_Edition
                ' Edition 2 and 3 remove every entry named here except Source. Editions 4 and 7
                ' remove LeadType and AssignedTo, edition 5 removes only AssignedTo, and edition 6
                ' keeps all.
                Case 2
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.Customer)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.CustomerType)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.CustomerRegion)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadType)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadPriority)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadStage)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.AssignedTo)
                Case 3
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.CustomerType)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.CustomerRegion)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadType)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadPriority)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadStage)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.AssignedTo)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.Customer)
                Case 4
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadType)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.AssignedTo)
                Case 5
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.AssignedTo)
                Case 6
                Case 7
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.LeadType)
                    gp_RemoveRow_SearchCombo(ldt_Search, eEnqSearchCombo.AssignedTo)
            End Select

            cboSearchCombo.DataSource = ldt_Search
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Each lookup loader fills cboSearchValue with active rows ordered by name, then clears the
    ''' selection so no filter applies until a value is picked.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerName()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ' ClsValueParser.BooleanValue(True) supplies the literal for True used in the active
            ' check.
            ls_SQL = "SELECT cusID,cusName FROM Customer WHERE cusIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY cusName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "cusID"
            cboSearchValue.DisplayMember = "cusName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_CustomerType()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ' All the usrChild lookups share one table. They differ only in the usrpID taken from
            ' eUsrParent.
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.CustomerType & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_Region()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Region & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_Source()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Source & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_Priority()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Priority & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT usrcID, usrcName from usrChild Where usrpID = " & eUsrParent.LeadType & _
                    "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName ASC"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.SelectedIndex = -1
            ls_SQL = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_LeadStage()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadStage & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_FillSearch_AssignedTo()
        Me.Cursor = Cursors.WaitCursor
        Dim ls_SQL As String
        Try
            ' Assigned To lists active employees, and wp_Search compares the chosen empID with
            ' Enquiry.empID.
            ls_SQL = "SELECT empID,empName from Employee WHERE empIsActive =" & ClsValueParser.BooleanValue(True) & " ORDER BY Employee.empName "
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboSearchValue.ValueMember = "empID"
            cboSearchValue.DisplayMember = "empName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Clicking the title opens the dialog for the current context, seeded with the current ids.
    ''' Only when the dialog reports pIsOkAction are its values copied back; the title is then
    ''' redrawn and the grid refilled, which drops any search filter.
    ''' </summary>
    Private Sub tsptitle_Click(sender As Object, e As EventArgs) Handles tsptitle.Click
        Me.Cursor = Cursors.WaitCursor
        Try

            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        Dim frmMy As New frmSetTitleMy
                        frmMy.pTeamID = wl_Title_TeamID
                        frmMy.pEmpShowNoTeam = wb_Title_Employee_ShowNoTeam
                        frmMy.ShowDialog()
                        ' The "My" dialog changes only the team. The employee stays the logged-in
                        ' user.
                        If frmMy.pIsOkAction = True Then
                            wl_Title_TeamID = frmMy.pTeamID
                            ws_Title_TeamName = frmMy.pTeamName
                            wp_SetIcon()
                            wp_Fill()
                        End If
                        frmMy.Dispose()
                        frmMy = Nothing
                    Case "Team"
                        Dim frmTeam As New frmSetTitleTeam
                        frmTeam.pTeamID = wl_Title_TeamID
                        frmTeam.pEmpID = wl_Title_empID
                        frmTeam.ShowDialog()
                        If frmTeam.pIsOkAction = True Then
                            wl_Title_TeamID = frmTeam.pTeamID
                            ws_Title_TeamName = frmTeam.pTeamName
                            wl_Title_empID = frmTeam.pEmpID
                            ws_Title_empName = frmTeam.pEmpName
                            wp_SetIcon()
                            wp_Fill()
                        End If
                        frmTeam.Dispose()
                        frmTeam = Nothing
                    Case "Coordinator"
                        Dim frmCoord As New frmSetTitleCoordinator
                        frmCoord.pEmpID = wl_Title_empID
                        frmCoord.pTeamID = wl_Title_TeamID
                        frmCoord.ShowDialog()
                        If frmCoord.pIsOkAction = True Then
                            wl_Title_empID = frmCoord.pEmpID
                            ws_Title_empName = frmCoord.pEmpName
                            wb_Title_Employee_ShowNoTeam = frmCoord.pEmpShowNoTeam
                            ' The Coordinator and Organization dialogs can change both the
                            ' employee and the team, including the no-team flag.
                            wl_Title_TeamID = frmCoord.pTeamID
                            ws_Title_TeamName = frmCoord.pTeamName
                            wp_SetIcon()
                            wp_Fill()
                        End If
                        frmCoord.Dispose()
                        frmCoord = Nothing
                    Case "Organization"
                        Dim frmOrg As New frmSetTitleOrganization
                        frmOrg.pTeamID = wl_Title_TeamID
                        frmOrg.pEmpID = wl_Title_empID
                        frmOrg.ShowDialog()
                        If frmOrg.pIsOkAction = True Then
                            wl_Title_empID = frmOrg.pEmpID
                            ws_Title_empName = frmOrg.pEmpName
                            wb_Title_Employee_ShowNoTeam = frmOrg.pEmpShowNoTeam
                            wl_Title_TeamID = frmOrg.pTeamID
                            ws_Title_TeamName = frmOrg.pTeamName
                            wp_SetIcon()
                            wp_Fill()
                        End If
                        frmOrg.Dispose()
                        frmOrg = Nothing
                End Select

            Else

                ' Outside edition 5, only Organization has a title dialog, and it changes only the
                ' employee. Clicking the title in other contexts does nothing.
                Select Case CallingFrm
                    Case "Organization"
                        Dim frmOrg As New frmSetTitleOrganization_Others
                        frmOrg.pEmpID = wl_Title_empID
                        frmOrg.ShowDialog()
                        If frmOrg.pIsOkAction = True Then
                            wl_Title_empID = frmOrg.pEmpID
                            ws_Title_empName = frmOrg.pEmpName
                            wp_SetIcon()
                            wp_Fill()
                        End If
                        frmOrg.Dispose()
                        frmOrg = Nothing
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Takes the first active team, by name, of wl_Title_empID. With no team, the id becomes 0 and
    ''' the name "- NO TEAM -".
    ''' </summary>
    Private Sub wp_Set_Team_by_EmployeeID()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_Team As New DataTable
        Try
            Dim ls_sql As String = "SELECT t.tID, t.tName FROM " _
                                & " (Team AS t LEFT JOIN TeamEmployee AS te ON te.tID = t.tID)" _
                                & " LEFT JOIN Employee AS emp ON Te.empID= emp.empID" _
                                & " WHERE te.empID = " & wl_Title_empID _
                                & " AND t.tIsActive = " & ClsValueParser.BooleanValue(True) _
                                & " order by t.tName "

            ldt_Team = clsDataStore.Access.FillStatement(ls_sql)


            If ldt_Team.Rows.Count > 0 Then
                ' Team id 0 with "- NO TEAM -" is what the Coordinator title then shows. Because 0
                ' is not -1, wp_Fill's Coordinator branch then filters on Enquiry.tID =0.
                wl_Title_TeamID = CLng(ldt_Team.Rows(0)("tID"))
                ws_Title_TeamName = CStr(ldt_Team.Rows(0)("tName"))
            Else
                wl_Title_TeamID = 0
                ws_Title_TeamName = "- NO TEAM -"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub
    ''' <summary>
    ''' Seeds the title state for each context before anything reads it. For "Coordinator" the
    ''' employee is chosen first, because the team lookup reads wl_Title_empID. An unknown
    ''' CallingFrm exits and leaves the ids at 0 and the names at Nothing.
    ''' </summary>
    Private Sub wp_set_Title_onLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            If lg_Edition = 5 Then
                Select Case CallingFrm
                    Case "My"
                        wl_Title_empID = gl_EmpID
                        ws_Title_empName = gs_EmployeeName
                        wb_Title_Employee_ShowNoTeam = gb_Employee_ShowNoTeam
                        ' Team -1 with " - ALL - " makes wp_Fill skip the team filter, so the user
                        ' sees all of their own leads.
                        wl_Title_TeamID = -1
                        ws_Title_TeamName = " - ALL - "
                    Case "Coordinator"
                        wp_set_Coordinator_FirstEmployee()
                        wp_Set_Team_by_EmployeeID()
                    Case "Team"
                        wp_set_Team_FirstTeam()
                    Case "Organization"
                        ' Both at -1 selects the whole organization in wp_Fill, wp_Search and
                        ' wp_SetIcon.
                        wl_Title_TeamID = -1
                        wl_Title_empID = -1
                    Case Else
                        Exit Sub
                End Select
            Else

                Select Case CallingFrm
                    Case "My"
                        wl_Title_empID = gl_EmpID
                        ws_Title_empName = gs_EmployeeName
                    Case "Organization"
                        ' Outside edition 5, -1 means all employees.
                        wl_Title_empID = -1
                    Case Else : Exit Sub
                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    ''' <summary>
    ''' Counts the current user's active team memberships. Both outcomes set the team id to -1,
    ''' which means no team filter; only the name shown differs.
    ''' </summary>
    Private Sub wp_set_My_FirstTeam()
        Dim ll_CntTEmp As Long
        Dim ldt_Team As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = " SELECT Count(t.tID)  from Team t" _
                                 & " LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " _
                                 & " WHERE temp.empID = " & gl_EmpID _
                                 & " And t.tIsActive = " & ClsValueParser.BooleanValue(True)
            ll_CntTEmp = clsDataStore.Access.GetSingleValue(ls_sql)
            If ll_CntTEmp = 0 Then
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - NO TEAM - "
            Else
                wl_Title_TeamID = -1
                ws_Title_TeamName = " - ALL - "
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Takes, by name, the first active employee who takes leads and whose coordinator is the
    ''' current user. If none matches, Rows(0) throws, the message is shown, and the title fields
    ''' keep their earlier values.
    ''' </summary>
    Private Sub wp_set_Coordinator_FirstEmployee()
        Dim ldt_Emp As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = "SELECT Top 1 empID,empName,empShowNoTeam from Employee" _
                                 & " WHERE empCoordinator_empID=" & gl_EmpID _
                                 & " AND empIsActive =" & ClsValueParser.BooleanValue(True) _
                                  & " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) _
                                 & " order by empName "

            ldt_Emp = clsDataStore.Access.FillStatement(ls_sql)
            wl_Title_empID = CLng(ldt_Emp.Rows(0)("empID"))
            ws_Title_empName = CStr(ldt_Emp.Rows(0)("empName"))
            wb_Title_Employee_ShowNoTeam = CBool(ldt_Emp.Rows(0)("empShowNoTeam"))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Picks the first active team, by name, led by the current user (Team.empID), with an employee
    ''' id of 0, meaning all its employees. If there is none, the team is left unset.
    ''' </summary>
    Private Sub wp_set_Team_FirstTeam()
        Dim ldt_Team As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = "SELECT Top 1 tID,tName from Team" _
                                 & " WHERE empID=" & gl_EmpID _
                                 & " AND tIsActive =" & ClsValueParser.BooleanValue(True) _
                                 & " order by tName "

            ldt_Team = clsDataStore.Access.FillStatement(ls_sql)
            If ldt_Team.Rows.Count > 0 Then
                wl_Title_TeamID = CLng(ldt_Team.Rows(0)("tID"))
                ws_Title_TeamName = CStr(ldt_Team.Rows(0)("tName"))
            End If
            wl_Title_empID = 0
            ws_Title_empName = ""
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Hover and leave only recolour the close button's text; the cursor flips to wait and back
    ''' within the same handler.
    ''' </summary>
    Private Sub btnSearchClose_MouseHover(sender As Object, e As EventArgs) Handles btnSearchClose.MouseHover
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Firebrick
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_MouseLeave(sender As Object, e As EventArgs) Handles btnSearchClose.MouseLeave
        Me.Cursor = Cursors.WaitCursor
        Try
            btnSearchClose.ForeColor = Color.Black
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Hides the panel without touching the filters or the grid. wp_ShowSearch reopens it at its
    ''' default spot.
    ''' </summary>
    Private Sub btnSearchClose_Click(sender As Object, e As EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            uegbEC.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbView_Click(sender As Object, e As EventArgs) Handles tsbView.Click
        Try
            wp_View()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reads the current row's id and opens that lead in a details window under ow_Main. The shared
    ''' go_frmLeadDetails holds one such window: an existing one is closed and replaced, so viewing
    ''' another lead never leaves two open.
    ''' </summary>
    Private Sub wp_View()
        Try
            If grdOpenEnquiry.RowCount = 0 Then
                wl_enqID = 0
            Else
                wl_enqID = CInt(grdOpenEnquiry.Item(0, grdOpenEnquiry.CurrentRow.Index).Value)
            End If


            ' The id is 0 whenever the grid is empty, so the user is asked to pick a lead and the
            ' grid gets an error mark.
            If CDbl(wl_enqID) = CLng(0) Or IsNothing(wl_enqID) Then
                MsgBox("Please select Lead.", MsgBoxStyle.Exclamation, "SalesTracker")
                errProvider.SetError(grdOpenEnquiry, "Please select Lead.")
                Exit Sub
            End If

            If IsNothing(go_frmLeadDetails) Then
                go_frmLeadDetails = New frmLeadDetails
                go_frmLeadDetails.pEnquiyID = CLng(wl_enqID)
                ' The details form receives the closure-view flag and this window's CallingFrm
                ' along with the lead id.
                go_frmLeadDetails.pClosureViewDetails = True
                go_frmLeadDetails.pCallingFrm = CallingFrm
                go_frmLeadDetails.MdiParent = ow_Main
                go_frmLeadDetails.WindowState = FormWindowState.Maximized
                go_frmLeadDetails.Show()
            Else
                go_frmLeadDetails.Close()
                go_frmLeadDetails = Nothing
                go_frmLeadDetails = New frmLeadDetails
                go_frmLeadDetails.pEnquiyID = CLng(wl_enqID)
                go_frmLeadDetails.pClosureViewDetails = True
                go_frmLeadDetails.pCallingFrm = CallingFrm
                go_frmLeadDetails.MdiParent = ow_Main
                go_frmLeadDetails.WindowState = FormWindowState.Maximized
                go_frmLeadDetails.Show()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try


    End Sub

    Private Sub grdOpenEnquiry_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles grdOpenEnquiry.CellContentClick

    End Sub

    Private Sub grdOpenEnquiry_CellLeave(sender As Object, e As DataGridViewCellEventArgs) Handles grdOpenEnquiry.CellLeave


    End Sub

    Private Sub grdOpenEnquiry_KeyPress(sender As Object, e As KeyPressEventArgs) Handles grdOpenEnquiry.KeyPress

    End Sub
End Class
