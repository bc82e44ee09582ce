' Builds the search filters and the outgoing mail and SMS drafts for the lead form. The mail and
' SMS helpers read the lead's text boxes and compose a fixed message around the enquiry number.
' They hand it to a shared frmEmail or frmSMS instance held in objfrmEmail or objfrmSMS, and reuse
' one that already exists rather than creating another. The search category lists are built in
' memory as ID/label tables, sorted by label, trimmed according to lg_Edition, and bound to
' cboSearchText and cboSearchCombo. Picking a category in cboSearchCombo then loads cboSearchValue
' from the Customer, usrChild or sysChild tables. Every routine sets the wait cursor, reports any
' exception in a message box titled SalesTracker instead of letting it propagate, and then
' restores the arrow cursor.
Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction


#Region "Search"

    ''' <summary>
    ''' Opens the mail form addressed to an employee with this lead's contact details. When
    ''' Executive is True, the employee comes from cboEmpAssignedTo, otherwise it is the logged-in user (Me).
    ''' </summary>
    Private Sub wp_EmployeeMail(ByVal Executive As Boolean)
        ' The cursor is reset after End Try rather than in a Finally. Because the Catch handles
        ' every exception, the reset is still reached when something fails.
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim lg_empID As Long
            Dim lg_EnquiryNo As Long
            Dim ls_Address As String
            Dim dt As DataTable
            Dim ls_mailID As String = ""
            Dim ls_empName As String = ""
            dt = New DataTable

            ' The text is converted implicitly to Long, so "0042" becomes 42. Empty or non-numeric
            ' text throws, the Catch shows the message, and no mail form opens.
            lg_EnquiryNo = txtEnquiryNo.Text
            If Executive = True Then
                ' If no employee is selected, SelectedValue is Nothing, which converts to 0 and
                ' takes the unassigned branch below.
                lg_empID = cboEmpAssignedTo.SelectedValue
            Else
                lg_empID = gl_EmpID
            End If

            ' Zero means no employee. The form then opens addressed to "- UNASSIGNED -" with an
            ' empty mail ID, so sending is disabled.
            If lg_empID <> 0 Then
                Dim ls_sql As String
                ls_sql = "SELECT emp.empName , emp.empEmail FROM  Employee emp " & _
                            " WHERE emp.empID = " & lg_empID
                ' Only the first row is read. If the query returns no rows, Rows(0) throws and the
                ' Catch shows the message instead of opening the form.
                dt = clsDataStore.Access.FillStatement(ls_sql)
                ' A DBNull name or email becomes an empty string, and an empty email later turns
                ' pCanSendMail off.
                If IsDBNull(dt.Rows(0).Item("empName")) = True Then ls_empName = "" Else ls_empName = dt.Rows(0).Item("empName")
                If IsDBNull(dt.Rows(0).Item("empEmail")) = True Then ls_mailID = "" Else ls_mailID = dt.Rows(0).Item("empEmail")
            Else
                ls_empName = "- UNASSIGNED -"
                ls_mailID = ""
            End If

            ' The body lists the lead's fields one per line, with a blank line before and after
            ' the address block, starting e.g. "Lead No.: 42" then "Name: ...".
            ls_Address = "Lead No.: " & lg_EnquiryNo & vbCrLf & _
                         "Name: " & txtName.Text & vbCrLf & _
                         "Contact Person: " & txtContactPerson.Text & vbCrLf & vbCrLf & _
                         "Address: " & vbCrLf & txtAddress.Text & vbCrLf & vbCrLf & _
                         "Telephone: " & txtTelNo.Text & vbCrLf & _
                         "Mobile: " & txtMobileNo.Text & vbCrLf & _
                         "Email ID: " & txtEmailId.Text

            ' objfrmEmail is shared with wp_CustomerEmail. When it already holds a form, that form
            ' is only restored and focused, so its recipient, subject and body are not replaced
            ' with this lead's details.
            If IsNothing(objfrmEmail) = True Then
                objfrmEmail = New frmEmail
                objfrmEmail.EmailName = ls_empName
                objfrmEmail.MailID = ls_mailID
                objfrmEmail.Subject = "Contact details for " & txtName.Text
                objfrmEmail.Message = ls_Address
                objfrmEmail.p_CallingFrm = "Employee"
                ' Only an exactly empty string disables sending; a value made of spaces counts as
                ' an address.
                If ls_mailID = "" Then
                    objfrmEmail.pCanSendMail = False
                Else
                    objfrmEmail.pCanSendMail = True
                End If
                ' ShowDialog blocks until the mail form closes, so the cursor reset after End Try
                ' waits for it.
                objfrmEmail.ShowDialog()
            Else
                objfrmEmail.WindowState = FormWindowState.Normal
                objfrmEmail.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Prepares an SMS to the lead's own mobile number that thanks them and quotes the enquiry
    ''' number. It uses the shared objfrmSMS form in the same create-or-focus way as the mail
    ''' helpers.
    ''' </summary>
    Private Sub wp_CustomerSMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_SMSMessage As String = ""
            Dim ls_cusMobile As String = ""
            Dim lg_EnquiryNo As Long
            Dim ls_cusName As String = ""
            ' Conversion to Long drops leading zeros, so text "0107" is quoted as "Your Reference
            ' No. is 107."; non-numeric text throws into the Catch.
            lg_EnquiryNo = txtEnquiryNo.Text
            ls_cusMobile = txtMobileNo.Text
            ls_cusName = txtName.Text
            ls_SMSMessage = "Thanks for your interest in our products & services." & vbCrLf & vbCrLf & _
                            "Your Reference No. is " & lg_EnquiryNo & "." & vbCrLf & vbCrLf & _
                            "We will attend you shortly."
            If IsNothing(objfrmSMS) = True Then
                objfrmSMS = New frmSMS
                objfrmSMS.SMSName = ls_cusName
                objfrmSMS.SMSMobile = ls_cusMobile
                objfrmSMS.SMSMessage = ls_SMSMessage
                objfrmSMS.p_CallingFrm = "Customer"
                ' An empty mobile box still opens the SMS form, but with pCanSendSMS set to False.
                If ls_cusMobile = "" Then
                    objfrmSMS.pCanSendSMS = False
                Else
                    objfrmSMS.pCanSendSMS = True
                End If
                objfrmSMS.ShowDialog()
            Else
                objfrmSMS.WindowState = FormWindowState.Normal
                objfrmSMS.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses the same thank-you text as wp_CustomerSMS, but sends it by mail to the address in
    ''' txtEmailId with a fixed subject.
    ''' </summary>
    Private Sub wp_CustomerEmail()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_Message As String = ""
            Dim ls_cusEmail As String = ""
            Dim lg_EnquiryNo As Long
            Dim ls_cusName As String = ""
            lg_EnquiryNo = txtEnquiryNo.Text
            ls_cusName = txtName.Text
            ls_cusEmail = txtEmailId.Text
            ls_Message = "Thanks for your interest in our products & services." & vbCrLf & vbCrLf & _
                            "Your Reference No. is " & lg_EnquiryNo & "." & vbCrLf & vbCrLf & _
                            "We will attend you shortly."
            ' Shares objfrmEmail with wp_EmployeeMail. An existing form is brought forward
            ' unchanged instead of being readdressed to the customer.
            If IsNothing(objfrmEmail) = True Then
                objfrmEmail = New frmEmail
                objfrmEmail.EmailName = ls_cusName
                objfrmEmail.MailID = ls_cusEmail
                objfrmEmail.Subject = "Thank you for your interest in our products & services."
                objfrmEmail.Message = ls_Message
                objfrmEmail.p_CallingFrm = "Customer"
                If ls_cusEmail = "" Then
                    objfrmEmail.pCanSendMail = False
                Else
                    objfrmEmail.pCanSendMail = True
                End If
                objfrmEmail.ShowDialog()
            Else
                objfrmEmail.WindowState = FormWindowState.Normal
                objfrmEmail.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Runs wp_New(0), wp_Fill_Refresh and wp_grdEnquiryFill in that order inside one Try, so an
    ''' exception in an earlier call skips the later ones.
    ''' </summary>
    Private Sub wp_Refresh()
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_New(0)
            wp_Fill_Refresh()
            wp_grdEnquiryFill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnRefreshLead_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshLead.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' wp_Refresh restores the arrow cursor itself when it finishes, before this handler's
            ' own reset runs.
            wp_Refresh()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Opens the parameter form as an MDI child of ow_Main with its type preset to lead stage, so a
    ''' new stage can be typed straight into TxtParameterName.
    ''' </summary>
    Private Sub btnAddEnqStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEnqStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmParameter) = True Then
                objfrmParameter = New frmParameter
                objfrmParameter.MdiParent = ow_Main
                ' Show raises the form's Load event first, so the type selection below is applied
                ' after loading.
                objfrmParameter.Show()
                objfrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.LeadStage)
                objfrmParameter.TxtParameterName.Focus()
            Else
                ' An already open parameter form is reused. It is focused and its type is switched
                ' back to lead stage, overriding whatever type was chosen there.
                objfrmParameter.Focus()
                objfrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.LeadStage)
                objfrmParameter.TxtParameterName.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnRefreshEnqStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEnqStage.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_RefreshComboBox(5)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the list of free-text search fields as rows of enum ID and label. The rows are sorted
    ''' by label, trimmed to the fields the current edition offers, and bound to cboSearchText with
    ''' nothing selected.
    ''' </summary>
    Private Sub wp_FillSearch_Text()
        Me.Cursor = Cursors.WaitCursor
        Dim dt As New DataTable
        Dim dr As DataRow

        Try

            ' The ID column is an Integer column, so the enum rows keep their numbers for the
            ' Select Case handlers and gp_RemoveRow_SearchCombo.
            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add.ColumnName = "SearchByText"

            ' ID 0 is the "(none)" entry, which the cboSearchText handler treats as no text
            ' search.
            dr = dt.NewRow()
            dr("ID") = 0
            dr("SearchByText") = "(none)"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.Address
            dr("SearchByText") = "Address"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.ContactPerson
            dr("SearchByText") = "Contact Person"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.Telephone
            dr("SearchByText") = "Telephone"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.Mobile
            dr("SearchByText") = "Mobile"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.EmailID
            dr("SearchByText") = "Email"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.WebsiteURL
            dr("SearchByText") = "Website"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.RefferedBy
            dr("SearchByText") = "Reffered By"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.Notes
            dr("SearchByText") = "Notes"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchFields.AttendedBy
            dr("SearchByText") = "Attended By"
            dt.Rows.Add(dr)
            dr = Nothing

            ' ToTable copies the rows in label order into a new table that replaces dt, so the
            ' edition trimming and the binding both work on the sorted copy.
            dt.DefaultView.Sort = "SearchByText ASC"
            dt = dt.DefaultView.ToTable

            ' All ten rows are added first and then trimmed per edition. Basic and Standard hand
            ' four IDs to gp_RemoveRow_SearchCombo, leaving (none), Address, Contact Person,
            ' Telephone, Email and Notes. Lite, Professional and Premium hand only Attended By,
            ' and any other edition value keeps all ten.
            Select Case lg_Edition
                Case enumEdition.Lite
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.AttendedBy)
                Case enumEdition.Basic
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.Mobile)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.WebsiteURL)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.RefferedBy)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.AttendedBy)
                Case enumEdition.Standard
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.Mobile)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.WebsiteURL)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.RefferedBy)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.AttendedBy)
                Case enumEdition.Professional
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.AttendedBy)
                Case enumEdition.Premium
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchFields.AttendedBy)
            End Select

            cboSearchText.DataSource = dt
            cboSearchText.ValueMember = "ID"
            cboSearchText.DisplayMember = "SearchByText"
            ' Binding selects the first row, so the index is cleared to leave no field chosen.
            ' Setting it in code does not raise SelectionChangeCommitted, so txtSearchValue's
            ' enabled state is not changed here.
            cboSearchText.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the lookup-based search categories the same way as wp_FillSearch_Text and binds them
    ''' to cboSearchCombo. The chosen ID later decides which list fills cboSearchValue.
    ''' </summary>
    Private Sub wp_FillSearch_Combo()
        Me.Cursor = Cursors.WaitCursor
        Dim dt As New DataTable
        Dim dr As DataRow

        Try

            dt.Columns.Add("ID", GetType(Integer))
            dt.Columns.Add.ColumnName = "SearchByCombo"

            dr = dt.NewRow()
            dr("ID") = 0
            dr("SearchByCombo") = "(none)"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.Customer
            dr("SearchByCombo") = "Customer"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.CustomerType
            dr("SearchByCombo") = "Customer Type"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.CustomerRegion
            dr("SearchByCombo") = "Region"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.LeadType
            dr("SearchByCombo") = "Lead Type"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.LeadSource
            dr("SearchByCombo") = "Source"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.LeadPriority
            dr("SearchByCombo") = "Priority"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.LeadStage
            dr("SearchByCombo") = "Stage"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.AssignedTo
            dr("SearchByCombo") = "Assigned To"
            dt.Rows.Add(dr)
            dr = Nothing
            dr = dt.NewRow()
            dr("ID") = eEnqSearchCombo.LeadClosure
            dr("SearchByCombo") = "Closure"
            dt.Rows.Add(dr)
            dr = Nothing

            dt.DefaultView.Sort = "SearchByCombo ASC"
            dt = dt.DefaultView.ToTable

            ' There are ten rows before trimming. Basic and Standard each pass the same seven IDs
            ' in a different order, leaving (none), Source and Closure. Professional and Premium
            ' pass Lead Type and Assigned To, leaving eight. Enterprise passes only Assigned To,
            ' leaving nine, and Lite or any other value keeps all ten.
            Select Case lg_Edition
                Case enumEdition.Basic
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.Customer)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.CustomerType)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.CustomerRegion)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadType)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadPriority)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadStage)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.AssignedTo)
                Case enumEdition.Standard
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.CustomerType)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.CustomerRegion)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadType)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadPriority)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadStage)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.AssignedTo)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.Customer)
                Case enumEdition.Professional
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadType)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.AssignedTo)
                Case enumEdition.Enterprise
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.AssignedTo)
                Case enumEdition.Premium
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.LeadType)
                    BasCommon.gp_RemoveRow_SearchCombo(dt, eEnqSearchCombo.AssignedTo)
            End Select

            cboSearchCombo.DataSource = dt
            cboSearchCombo.ValueMember = "ID"
            cboSearchCombo.DisplayMember = "SearchByCombo"
            cboSearchCombo.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub cboSearchText_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchText.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SelectedValue is an Object compared late-bound with 0. Choosing "(none)" disables
            ' and greys the value box and clears its text. Any other field enables it with a white
            ' background and keeps any text already typed.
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

    Private Sub cboSearchCombo_SelectionChangeCommitted(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cboSearchCombo.SelectionChangeCommitted
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Choosing "(none)" disables cboSearchValue and clears its selection but keeps its old
            ' DataSource, because the second Select Case has no branch for 0.
            Select Case cboSearchCombo.SelectedValue
                Case 0
                    cboSearchValue.Enabled = False
                    cboSearchValue.SelectedIndex = -1
                Case Else
                    cboSearchValue.Enabled = True
            End Select

            ' Each category replaces cboSearchValue's DataSource with a fresh query result and
            ' clears the selection, so a value picked under the previous category is dropped.
            Select Case cboSearchCombo.SelectedValue
                Case eEnqSearchCombo.Customer
                    wp_FillSearch_CustomerName()
                Case eEnqSearchCombo.CustomerType
                    wp_FillSearch_CustomerType()
                Case eEnqSearchCombo.CustomerRegion
                    wp_FillSearch_Region()
                Case eEnqSearchCombo.LeadType
                    wp_FillSearch_LeadType()
                Case eEnqSearchCombo.LeadSource
                    wp_FillSearch_Source()
                Case eEnqSearchCombo.LeadPriority
                    wp_FillSearch_Priority()
                Case eEnqSearchCombo.LeadStage
                    wp_FillSearch_LeadStage()
                Case eEnqSearchCombo.AssignedTo
                    Call wp_FillSearch_AssignedTo()
                Case eEnqSearchCombo.LeadClosure
                    wp_FillSearch_Closure()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Lists the active lead closure entries from sysChild, plus a row with ID 0 labelled "- OPEN
    ''' -" that stands for leads with no closure.
    ''' </summary>
    Private Sub wp_FillSearch_Closure()
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim ls_sql As String = "SELECT syscID,syscName FROM sysChild WHERE syspID= " & eUsrParent.LeadClosure _
                        & " AND syscIsActive = " & ClsValueParser.BooleanValue(True)
            ' The constant row is produced once per sysChild row, but UNION removes duplicates, so
            ' it appears only once. If sysChild has no rows at all, no "- OPEN -" row is produced.
            ' The ORDER BY sorts the combined result by name.
            ls_sql += " UNION "
            ls_sql += "SELECT 0 AS syscID, '- OPEN -' AS syscName FROM sysChild "
            ls_sql += "  ORDER BY syscName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "syscID"
            cboSearchValue.DisplayMember = "syscName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Lists only active customers, ordered by name, with cusID as the value.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerName()
        Me.Cursor = Cursors.WaitCursor
        Try

            Dim ls_sql As String = "SELECT cusID,cusName FROM Customer WHERE cusIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY cusName"

            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "cusID"
            cboSearchValue.DisplayMember = "cusName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Customer types, regions and lead types are all rows of usrChild, told apart by usrpID. Each
    ''' loader selects the active rows for its parent ID, ordered by name, with usrcID as the value.
    ''' </summary>
    Private Sub wp_FillSearch_CustomerType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.CustomerType _
                        & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Uses the same query shape as wp_FillSearch_CustomerType, with the region parent ID.
    ''' </summary>
    Private Sub wp_FillSearch_Region()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.Region _
                        & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Uses the same query shape, with the lead type parent ID. wp_FillSearch_Combo removes this
    ''' category for Basic, Standard, Professional and Premium, so the selection handler reaches it
    ''' only in other editions.
    ''' </summary>
    Private Sub wp_FillSearch_LeadType()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID= " & eUsrParent.LeadType _
                        & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & "  ORDER BY usrcName"
            cboSearchValue.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboSearchValue.ValueMember = "usrcID"
            cboSearchValue.DisplayMember = "usrcName"
            cboSearchValue.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
