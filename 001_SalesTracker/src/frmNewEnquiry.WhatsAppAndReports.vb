' Handles the lead-entry form's side tasks: filling the team drop-down, opening a WhatsApp compose
' dialog addressed to the customer or to an employee, printing the Won Lead and Lead History
' reports, and dragging the date-filter box. Menu click handlers first check that a lead is loaded
' (wl_enqID not 0), then call worker methods that read the form's text boxes or query the database
' through clsDataStore.Access.FillStatement. Reports take their header text from the form-level
' pRtName, pRtAddress, pRtContact and pRtTaxNo, which wp_SetReportTitle fills. On Enterprise with
' a team set, they use the Team table cached by wp_Get_ReportTitle_Team, which must run before
' wp_Set_ReportTitle_Team can find anything. Nearly all work sits in Try/Catch blocks that show
' the error in a message box instead of passing it up.
Imports System.Data.SqlClient
Imports System.Windows.Forms

Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction
#Region "Methods"
#Region "Whatsapp"

    ''' <summary>
    ''' Fills cboTeam with the active teams the signed-in employee (gl_EmpID) belongs to, plus the
    ''' active teams that employee owns, each shown with an " (Owner)" suffix. UNION drops only
    ''' exact duplicate rows, so a team the employee both belongs to and owns appears twice: once as
    ''' "Name" and once as "Name (Owner)".
    ''' </summary>
    Private Sub wp_Fill_My_team()
        Try
            Dim lp_Sql As String = ""
            Dim lp_dt As New DataTable

            lp_Sql = "SELECT t.tID,t.tName from Team t " _
                   & "LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " _
                   & "WHERE temp.empID=" & gl_EmpID & " AND " _
                   & "t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            lp_Sql += " UNION "

            lp_Sql += " select t.tID, t.tName + " & "' (Owner)'" & " " _
                    & "FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID " _
                    & "where t.empID=" & gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            ' When wb_Title_Employee_ShowNoTeam is True, a pseudo-row with tID 0 and the text "-
            ' NO TEAM -" is added, so the user can choose no team.
            If wb_Title_Employee_ShowNoTeam = True Then
                lp_Sql += " UNION "

                lp_Sql += "SELECT 0 AS tID, '- NO TEAM -' AS tName "
            End If

            ' An ORDER BY after the last SELECT sorts the whole combined result, so the "- NO TEAM
            ' -" row is sorted by its text among the team names rather than pinned to the top.
            lp_Sql += " ORDER BY t.tName "

            lp_dt = clsDataStore.Access.FillStatement(lp_Sql)

            cboTeam.DataSource = lp_dt
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"

            ' Binding a DataSource selects the first row, so the selection is cleared afterwards
            ' and no team appears chosen until the user picks one.
            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the same list as wp_Fill_My_team, but for the employee held in wl_Title_empID instead
    ''' of the signed-in user, and rebinds cboTeam to the new result.
    ''' </summary>
    Private Sub wp_Fill_Coordinator_team()
        Try
            Dim lp_Sql As String = ""
            Dim lp_dt As New DataTable

            lp_Sql = "SELECT t.tID,t.tName from Team t " _
                   & "LEFT JOIN TeamEmployee temp ON temp.tID=t.tID " _
                   & "WHERE temp.empID=" & wl_Title_empID & " AND " _
                   & "t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            lp_Sql += " UNION "

            lp_Sql += " select t.tID, t.tName + " & "' (Owner)'" & " " _
                    & "FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID " _
                    & "where t.empID=" & wl_Title_empID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "

            If wb_Title_Employee_ShowNoTeam = True Then
                lp_Sql += " UNION "

                lp_Sql += "SELECT 0 AS tID, '- NO TEAM -' AS tName "
            End If

            lp_Sql += " ORDER BY t.tName "

            lp_dt = clsDataStore.Access.FillStatement(lp_Sql)

            cboTeam.DataSource = lp_dt
            cboTeam.ValueMember = "tID"
            cboTeam.DisplayMember = "tName"

            cboTeam.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' On a right-click, opens ContextMenuProduct where the pointer is. e.X and e.Y are relative to
    ''' the grid, and the grid is passed as the menu's anchor, so both use the same coordinates.
    ''' </summary>
    Private Sub grdProductDetail_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdProductDetail.MouseDown
        Dim lp_Point As New Point
        Me.Cursor = Cursors.WaitCursor

        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                With lp_Point
                    .X = e.X
                    .Y = e.Y
                End With

                ContextMenuProduct.Show(grdProductDetail, lp_Point)

                lp_Point = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWhatsUpExecutive_Click(sender As Object, e As EventArgs) Handles tsmiWhatsUpExecutive.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            ' wl_enqID of 0 means no lead is loaded, so the user is warned and an error icon is
            ' placed on grdNewEnquiry instead of opening the dialog.
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send whatsapp", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                ErrNewEnquiry.SetError(grdNewEnquiry, "Please select a lead to send whatsapp")
            Else
                ' True makes the recipient the employee selected in cboEmpAssignedTo rather than
                ' the signed-in user.
                wp_EmployeeWhatsApp(True)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWhatsUpCustomer_Click(sender As Object, e As EventArgs) Handles tsmiWhatsUpCustomer.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            If wl_enqID = 0 Then
                MsgBox("Please select a lead to send whatsapp", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                ErrNewEnquiry.SetError(grdNewEnquiry, "Please select a lead to send whatsapp")
            Else
                wp_CustomerWhatsApp()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds a thank-you message that quotes the enquiry number and ends with
    ''' ws_CP_MailSignature_Customer, then hands it, together with the customer name and mobile from
    ''' the form, to the shared go_frmWhatsApp dialog.
    ''' </summary>
    Private Sub wp_CustomerWhatsApp()
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lp_EnqID As Long
            Dim lp_Message As String
            Dim lp_Mobile As String = ""
            Dim lp_Name As String = ""

            lp_Mobile = ""
            lp_Name = ""

            ' This is an implicit String-to-Long conversion, so an empty or non-numeric enquiry
            ' number throws, lands in the Catch, and no dialog opens.
            lp_EnqID = txtEnquiryNo.Text
            lp_Mobile = txtMobileNo.Text
            lp_Name = txtName.Text
            lp_Message = "Thanks for your interest in our products & services.   " & ControlChars.NewLine &
                      "Your Reference No. is " & lp_EnqID & ".   " & ControlChars.NewLine & ControlChars.NewLine &
                      "We will attend you shortly." & ws_CP_MailSignature_Customer


            ' The dialog is created and filled only when go_frmWhatsApp is Nothing, and ShowDialog
            ' blocks until it closes. Otherwise the existing dialog is just restored and focused,
            ' keeping its earlier name, mobile and message.
            If IsNothing(go_frmWhatsApp) Then
                go_frmWhatsApp = New frmWhatsApp

                go_frmWhatsApp.WhatsAppName = lp_Name
                go_frmWhatsApp.WhatsAppMobile = lp_Mobile
                go_frmWhatsApp.WhatsAppMessage = lp_Message

                go_frmWhatsApp.p_CallingFrm = "Customer"
                ' An empty mobile number sets pCanSendSMS to False; any other text, even spaces,
                ' counts as sendable.
                If lp_Mobile = "" Then
                    go_frmWhatsApp.pCanSendSMS = False
                Else
                    go_frmWhatsApp.pCanSendSMS = True
                End If


                go_frmWhatsApp.ShowDialog()

            Else
                go_frmWhatsApp.WindowState = FormWindowState.Normal
                go_frmWhatsApp.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sends the lead's customer details to an employee. Executive True targets the employee chosen
    ''' in cboEmpAssignedTo, and False targets the signed-in employee. The recipient's name and
    ''' mobile come from the Employee table, while the message body comes from the form's customer
    ''' fields.
    ''' </summary>
    Private Sub wp_EmployeeWhatsApp(Executive As Boolean)
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lp_Message As String
            Dim lp_Name As String = ""
            Dim lp_Mobile As String = ""
            Dim lp_EnqID As Long
            Dim lp_empID As Long
            Dim lp_dt As New DataTable
            Dim lp_SqlStatement As String

            lp_Name = ""
            lp_Mobile = ""

            lp_EnqID = txtEnquiryNo.Text

            If Executive = True Then
                ' If nothing is selected, SelectedValue is Nothing, which VB converts to 0, so the
                ' method takes the "- UNASSIGNED -" branch.
                lp_empID = cboEmpAssignedTo.SelectedValue
            Else
                lp_empID = gl_EmpID
            End If

            If lp_empID <> 0 Then
                lp_SqlStatement = "SELECT emp.empName , emp.empMobileNo " _
                                    & "FROM  Employee emp  " _
                                    & "WHERE emp.empID = " & lp_empID

                ' The code reads Rows(0) without a count check, so an employee ID with no Employee
                ' row throws an index error; the Catch shows it and no dialog opens.
                lp_dt = clsDataStore.Access.FillStatement(lp_SqlStatement)

                If IsDBNull(lp_dt.Rows(0).Item("empName")) Then
                    lp_Name = ""
                Else
                    lp_Name = lp_dt.Rows(0).Item("empName")
                End If

                If IsDBNull(lp_dt.Rows(0).Item("empMobileNo")) Then
                    lp_Mobile = ""
                Else
                    lp_Mobile = lp_dt.Rows(0).Item("empMobileNo")
                End If
            Else
                ' With no employee, the dialog gets a placeholder name and an empty mobile, which
                ' later sets pCanSendSMS to False.
                lp_Name = "- UNASSIGNED -"
                lp_Mobile = ""
            End If

            ' For lead 42 the text starts "Lead No.: 42", followed by a blank line, then the Name
            ' and Contact Person lines, another blank line, the Address, and the Telephone, Mobile
            ' and Email lines.
            lp_Message = "Lead No.: " & lp_EnqID & "  " & ControlChars.NewLine & ControlChars.NewLine &
                       "Name: " & txtName.Text & "  " & ControlChars.NewLine &
                       "Contact Person: " & txtContactPerson.Text & "  " & ControlChars.NewLine & ControlChars.NewLine &
                       "Address: " & txtAddress.Text & "  " & ControlChars.NewLine & ControlChars.NewLine &
                       "Telephone: " & txtTelNo.Text & "  " & ControlChars.NewLine &
                       "Mobile: " & txtMobileNo.Text & "  " & ControlChars.NewLine &
                       "Email ID: " & txtEmailId.Text & "  " & ControlChars.NewLine


            ' Follows the same shared-dialog rule as wp_CustomerWhatsApp: a new dialog is filled
            ' only when go_frmWhatsApp is Nothing, and this time it is tagged "Employee".
            If IsNothing(go_frmWhatsApp) Then
                go_frmWhatsApp = New frmWhatsApp

                go_frmWhatsApp.WhatsAppName = lp_Name
                go_frmWhatsApp.WhatsAppMobile = lp_Mobile
                go_frmWhatsApp.WhatsAppMessage = lp_Message

                go_frmWhatsApp.p_CallingFrm = "Employee"
                If lp_Mobile = "" Then
                    go_frmWhatsApp.pCanSendSMS = False
                Else
                    go_frmWhatsApp.pCanSendSMS = True
                End If


                go_frmWhatsApp.ShowDialog()

            Else
                go_frmWhatsApp.WindowState = FormWindowState.Normal
                go_frmWhatsApp.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub



#End Region

#Region "Window Link"
    Private Sub txtRemarks_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtRemarks.TextChanged
        Try
            ' Shows the used and allowed length, e.g. 37 characters with a MaxLength of 500 gives
            ' "37/500".
            lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub tsmiWonPlainPaper_Click(sender As Object, e As EventArgs) Handles tsmiWonPlainPaper.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Plain paper passes True, so the report prints the title block; the letterhead
            ' handler passes False, which blanks it.
            wp_GetReport_Won_lead(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiWonLetterHead_Click(sender As Object, e As EventArgs) Handles tsmiWonLetterHead.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_GetReport_Won_lead(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Reports"
    ''' <summary>
    ''' Opens the Won Lead report for the current lead. The report file depends on the edition, the
    ''' header text depends on the edition, the team and the paper choice, and the report is
    ''' filtered to wl_enqID.
    ''' </summary>
    Private Sub wp_GetReport_Won_lead(IsPlanePaper As Boolean)
        Me.Cursor = Cursors.WaitCursor

        Dim frmObj As New frmReport

        Try
            If wl_enqID = 0 Then
                MsgBox("Please select the Lead to print.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                Exit Try
            End If

            frmObj.Title = "Won Lead"

            ' Only Professional looks at the license type: Online uses the SQL report file and any
            ' other license type uses the Access file. Edition values outside the three cases set
            ' no ReportName.
            Select Case lg_Edition
                Case EnumEdition.Professional
                    If lg_LicenseType = eLicenseType.Online Then
                        frmObj.ReportName = "ST_Pro_Won_Lead_SQL.rpt"
                    Else
                        frmObj.ReportName = "ST_Pro_Won_Lead_Access.rpt"
                    End If

                Case EnumEdition.Premium
                    frmObj.ReportName = "ST_Pre_Won_Lead_SQL.rpt"

                Case EnumEdition.Enterprise
                    frmObj.ReportName = "ST_Ent_Won_Lead_SQL.rpt"
                Case Else

            End Select

            ' On Enterprise, team 0 uses the company-wide pRt* values. Any other team uses that
            ' team's own values and falls back to the company-wide ones when the team is not in
            ' the cache. Example: wl_teamID 5 found gives its tReportName; not found sets
            ' lp_isCheckCp and gives pRtName.
            If lg_Edition = EnumEdition.Enterprise Then

                Dim lp_rtName, lp_rtAddress, lp_rtContact, lp_rtTaxNo As String
                Dim lp_isCheckCp As Boolean

                lp_rtName = ""
                lp_rtAddress = ""
                lp_rtContact = ""
                lp_rtTaxNo = ""

                If wl_teamID = 0 Then
                    If IsPlanePaper = True Then
                        frmObj.pRtName = pRtName
                        frmObj.pRtAddress = pRtAddress
                        frmObj.pRtContact = pRtContact
                        frmObj.pRtTaxNo = pRtTaxNo
                    Else
                        frmObj.pRtName = ""
                        frmObj.pRtAddress = ""
                        frmObj.pRtContact = ""
                        frmObj.pRtTaxNo = ""
                    End If
                Else
                    ' The four strings and the flag are filled by reference. lp_isCheckCp starts
                    ' as False and only the team-not-found case sets it to True.
                    wp_Set_ReportTitle_Team(lp_rtName, lp_rtAddress, lp_rtContact, lp_rtTaxNo, lp_isCheckCp)
                    If lp_isCheckCp = True Then
                        lp_rtName = pRtName
                        lp_rtAddress = pRtAddress
                        lp_rtContact = pRtContact
                        lp_rtTaxNo = pRtTaxNo
                    End If
                    If IsPlanePaper = True Then
                        frmObj.pRtName = lp_rtName
                        frmObj.pRtAddress = lp_rtAddress
                        frmObj.pRtContact = lp_rtContact
                        frmObj.pRtTaxNo = lp_rtTaxNo
                    Else
                        frmObj.pRtName = ""
                        frmObj.pRtAddress = ""
                        frmObj.pRtContact = ""
                        frmObj.pRtTaxNo = ""
                    End If
                End If

            Else
                If IsPlanePaper = True Then
                    frmObj.pRtName = pRtName
                    frmObj.pRtAddress = pRtAddress
                    frmObj.pRtContact = pRtContact
                    frmObj.pRtTaxNo = pRtTaxNo
                Else
                    frmObj.pRtName = ""
                    frmObj.pRtAddress = ""
                    frmObj.pRtContact = ""
                    frmObj.pRtTaxNo = ""
                End If
            End If


            ' A Crystal Reports selection formula limits the report to the current lead, e.g.
            ' "{Enquiry.enqID}=42".
            frmObj.SelectionFormula = "{Enquiry.enqID}=" & wl_enqID

            frmObj.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        ' Exit Try and a caught exception both leave the Try block before this line, so the report
        ' form is disposed on every path.
        frmObj.Dispose()

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the company-wide report header from the SystemSettingsChild row whose sscID is
    ''' clsApp.eSettings.ReportTitle. sscText1 to sscText4 map to name, address, contact and tax
    ''' number, and a DBNull becomes "". If the row is missing, Rows(0) throws and the four fields
    ''' keep their earlier values.
    ''' </summary>
    Private Sub wp_SetReportTitle()
        Me.Cursor = Cursors.WaitCursor

        Dim lp_Sql As String
        Dim lp_dt As New DataTable

        Try
            lp_Sql = "SELECT sscText1, sscText2, sscText3, sscText4 " _
                   & "FROM SystemSettingsChild " _
                   & "WHERE sscID = " & clsApp.eSettings.ReportTitle

            lp_dt = clsDataStore.Access.FillStatement(lp_Sql)

            If IsDBNull(lp_dt.Rows(0).Item("sscText1")) Then
                pRtName = ""
            Else
                pRtName = lp_dt.Rows(0).Item("sscText1")
            End If

            If IsDBNull(lp_dt.Rows(0).Item("sscText2")) Then
                pRtAddress = ""
            Else
                pRtAddress = lp_dt.Rows(0).Item("sscText2")
            End If

            If IsDBNull(lp_dt.Rows(0).Item("sscText3")) Then
                pRtContact = ""
            Else
                pRtContact = lp_dt.Rows(0).Item("sscText3")
            End If

            If IsDBNull(lp_dt.Rows(0).Item("sscText4")) Then
                pRtTaxNo = ""
            Else
                pRtTaxNo = lp_dt.Rows(0).Item("sscText4")
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Looks up wl_teamID in wodt_ReportTitle_Team and copies the team's tReport* columns into the
    ''' ByRef arguments, turning DBNull into "". If the team is not found, the arguments are left as
    ''' passed and isCheckCpReportTitle is set to True, so the caller falls back to the company-wide
    ''' title.
    ''' </summary>
    Private Sub wp_Set_ReportTitle_Team(ByRef rtName As String, ByRef rtAddress As String, ByRef rtContact As String, ByRef rtTaxNo As String, ByRef isCheckCpReportTitle As Boolean)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lp_dr As DataRow
            Dim lp_Pos As Long

            ' Setting the primary key on every call lets Rows.Find search by tID. Setting the key
            ' throws if tID holds duplicates or nulls, and a Nothing table raises a null reference
            ' error. Either is caught, leaving the outputs and the flag unchanged.
            wodt_ReportTitle_Team.PrimaryKey = New DataColumn() {wodt_ReportTitle_Team.Columns("tID")}
            lp_dr = wodt_ReportTitle_Team.Rows.Find(wl_teamID)
            ' Find returns Nothing for a missing key and IndexOf(Nothing) gives -1, which is how a
            ' missing team is detected.
            lp_Pos = wodt_ReportTitle_Team.Rows.IndexOf(lp_dr)

            If lp_Pos = -1 Then
                isCheckCpReportTitle = True
            Else
                If wodt_ReportTitle_Team.Rows.Count > 0 Then
                    If IsDBNull(lp_dr("tReportName")) Then
                        rtName = ""
                    Else
                        rtName = lp_dr("tReportName")
                    End If

                    If IsDBNull(lp_dr("tReportAddress")) Then
                        rtAddress = ""
                    Else
                        rtAddress = lp_dr("tReportAddress")
                    End If

                    If IsDBNull(lp_dr("tReportContact")) Then
                        rtContact = ""
                    Else
                        rtContact = lp_dr("tReportContact")
                    End If

                    If IsDBNull(lp_dr("tReportTaxNo")) Then
                        rtTaxNo = ""
                    Else
                        rtTaxNo = lp_dr("tReportTaxNo")
                    End If
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Caches every Team row in wodt_ReportTitle_Team for wp_Set_ReportTitle_Team. The cache is
    ''' replaced only when this method runs again, so team edits made afterwards are not seen until
    ''' then.
    ''' </summary>
    Private Sub wp_Get_ReportTitle_Team()
        Me.Cursor = Cursors.WaitCursor

        Try
            Dim lp_Sql As String = ""

            lp_Sql = "Select * FROM Team "

            wodt_ReportTitle_Team = clsDataStore.Access.FillStatement(lp_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' This handler does not set the wait cursor itself; wp_GetReport_Lead_History does that, and
    ''' the handler restores the arrow afterwards.
    ''' </summary>
    Private Sub tsmiHistoryPlainPaper_Click(sender As Object, e As EventArgs) Handles tsmiHistoryPlainPaper.Click
        Try
            wp_GetReport_Lead_History(True)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiHistoryLetterHead_Click(sender As Object, e As EventArgs) Handles tsmiHistoryLetterHead.Click
        Try
            wp_GetReport_Lead_History(False)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Opens the Lead History report for the current lead, using the same wl_enqID guard, the same
    ''' header rules and the same disposal as wp_GetReport_Won_lead.
    ''' </summary>
    Private Sub wp_GetReport_Lead_History(IsPlanePaper As Boolean)
        Me.Cursor = Cursors.WaitCursor

        Dim frmObj As New frmReport

        Try
            If wl_enqID = 0 Then
                MsgBox("Please select the Lead to print.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "SalesTracker")
                Exit Try
            End If

            frmObj.Title = "Lead History"

            ' Only Enterprise has a report file here; other editions set neither ReportName nor
            ' the title fields in this method.
            If lg_Edition = EnumEdition.Enterprise Then
                frmObj.ReportName = "ST_Ent_Lead_History_SQL.rpt"
            End If
            If lg_Edition = EnumEdition.Enterprise Then

                Dim lp_rtName, lp_rtAddress, lp_rtContact, lp_rtTaxNo As String
                Dim lp_isCheckCp As Boolean

                lp_rtName = ""
                lp_rtAddress = ""
                lp_rtContact = ""
                lp_rtTaxNo = ""

                If wl_teamID = 0 Then
                    If IsPlanePaper = True Then
                        frmObj.pRtName = pRtName
                        frmObj.pRtAddress = pRtAddress
                        frmObj.pRtContact = pRtContact
                        frmObj.pRtTaxNo = pRtTaxNo
                    Else
                        frmObj.pRtName = ""
                        frmObj.pRtAddress = ""
                        frmObj.pRtContact = ""
                        frmObj.pRtTaxNo = ""
                    End If
                Else
                    wp_Set_ReportTitle_Team(lp_rtName, lp_rtAddress, lp_rtContact, lp_rtTaxNo, lp_isCheckCp)
                    If lp_isCheckCp = True Then
                        lp_rtName = pRtName
                        lp_rtAddress = pRtAddress
                        lp_rtContact = pRtContact
                        lp_rtTaxNo = pRtTaxNo
                    End If
                    If IsPlanePaper = True Then
                        frmObj.pRtName = lp_rtName
                        frmObj.pRtAddress = lp_rtAddress
                        frmObj.pRtContact = lp_rtContact
                        frmObj.pRtTaxNo = lp_rtTaxNo
                    Else
                        frmObj.pRtName = ""
                        frmObj.pRtAddress = ""
                        frmObj.pRtContact = ""
                        frmObj.pRtTaxNo = ""
                    End If
                End If

            End If

            frmObj.SelectionFormula = "{Enquiry.enqID}=" & wl_enqID

            frmObj.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        frmObj.Dispose()

        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Filter"

    ''' <summary>
    ''' Starts a drag by storing where inside the group box the left button was pressed.
    ''' </summary>
    Private Sub uegbDateFilter_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbDateFilter.MouseDown
        Me.Cursor = Cursors.WaitCursor

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ll_mloc = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub uegbDateFilter_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbDateFilter.MouseMove
        Me.Cursor = Cursors.WaitCursor

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Moves the box by how far the pointer has travelled since the press. Example:
                ' pressed at (10,5) and now at (14,8), so the box shifts by (4,3). Because the box
                ' moves with the pointer, e.Location comes back near ll_mloc each time, which
                ' keeps the grab point under the cursor.
                uegbDateFilter.Location = uegbDateFilter.Location + (e.Location - ll_mloc)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnDateFilterSearch_Click(sender As Object, e As EventArgs) Handles btnDateFilterSearch.Click
        Try
            ' Opens the quick-date menu 10 pixels right of and 15 pixels below the button's
            ' top-left corner, in button coordinates.
            cmsQuickDateQ.Show(btnDateFilterSearch, 10, 15)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

#End Region


#End Region

End Class
