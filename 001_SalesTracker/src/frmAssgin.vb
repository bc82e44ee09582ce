''' <summary>
''' Form for handing open leads that no employee holds (empID 0) to a team and employee.
''' CallingFrm ("Team" or "Organization") selects the rights module, the scope of leads shown, the
''' title and the ObjectForm slot cleared on close, as in frmReAssignEnquiry.
''' </summary>
Public Class frmAssgin
    Private ls_callingfrm As String
    ''' <summary>
    ''' Number of leads handed over by the last Assign; used in the notification text.
    ''' </summary>
    Private wl_LeadCount As Long
    ''' <summary>
    ''' The current scope, as clsApp.TitleScope sets it. A team ID of -1 lists every team; the
    ''' employee part is kept for the title dialog only, as the leads listed have no employee.
    ''' </summary>
    Private wl_Title_TeamID As Long
    Private ws_Title_TeamName As String
    Private wl_Title_empID As Long
    Private ws_Title_empName As String
    Private wb_Title_Employee_ShowNoTeam As Boolean
    ''' <summary>
    ''' Filled from the assign dialog on each assign.
    ''' </summary>
    Private wl_TeamID_To As Long
    Private wl_EmpID_To As Long
    Private ws_EmpName_To As String

    ''' <summary>
    ''' Must be set before Load, as every mode switch in this form reads it.
    ''' </summary>
    Public Property CallingFrm() As String
        Get
            Return ls_callingfrm
        End Get
        Set(ByVal Value As String)
            ls_callingfrm = Value
        End Set
    End Property

    Sub New()
        MyBase.New()
        'This call is required by the designer
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call.
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub frmAssgin_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Text = ""
            clsApp.TitleScope.OnLoad(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam)
            Call wp_CheckRightsOnLoad()
            Call wp_SetIcon()
            Call wp_FillGrdEnquiry()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Assign follows the Add right of the Team or Organization assign module. A profile ID of -1
    ''' skips the check.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Dim lb_Add As Boolean
        Try
            If ObjectForm.gl_ProfileID <> -1 Then
                wf_CheckModuleRights(If(CallingFrm = "Team", g_enmModule.TEAMLEAD_ASSIGNENQUIRY, g_enmModule.ORGENQUIRYLEAD_ASSIGN), lb_Add)
                btnSave.Enabled = lb_Add
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetIcon()
        Try
            If CallingFrm = "Team" Then
                tspIcon.Image = My.Resources.Team2022
            Else
                tspIcon.Image = My.Resources.OrgMenu2018a
            End If
            tspIcon.ToolTipText = CallingFrm
            tsptitle.Text = CallingFrm & " Assign" & vbCrLf & If(lg_Edition <> 5 Or wl_Title_TeamID = -1, " - ALL - ", ws_Title_TeamName)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the open leads no employee holds, newest first, of the scope's team (every team for
    ''' -1, and outside edition 5). Column 0 is the designer's Select check box; the columns after
    ''' it are the query's, in SELECT order.
    ''' </summary>
    Private Sub wp_FillGrdEnquiry()
        Dim ls_SQL As String
        Dim ls_Header() As String = {"Select", "Lead No.", "Date", "Name", "Contact Person", "Amount", "Team"}
        Try
            ls_SQL = "SELECT Enquiry.enqID, Enquiry.enqDate, Enquiry.enqName, Enquiry.enqContactPerson, Enquiry.enqAmount, Team.tName " & _
                     "FROM Enquiry LEFT JOIN Team ON Team.tID = Enquiry.tID " & _
                     "WHERE Enquiry.enqStatus_syscID = 0 AND Enquiry.empID = 0 AND (@p0 = -1 OR Enquiry.tID = @p0) " & _
                     "ORDER BY Enquiry.enqID DESC"
            grdEnquiry.DataSource = clsDataStore.Access.FillStatement_Param(ls_SQL, If(lg_Edition = 5, wl_Title_TeamID, -1))
            For li_Col As Integer = 1 To grdEnquiry.Columns.Count - 1
                grdEnquiry.Columns(li_Col).HeaderText = ls_Header(li_Col)
                grdEnquiry.Columns(li_Col).ReadOnly = True
            Next
            grdEnquiry.Columns(6).Visible = (lg_Edition = 5)
            grdEnquiry.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when at least one row has its Select cell ticked.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean
        Try
            For Each Row As DataGridViewRow In grdEnquiry.Rows
                If Row.Cells("Select").Value = True Then
                    errProvider.SetError(Me.grdEnquiry, "")
                    Return True
                End If
            Next
            MsgBox("Select a lead to assign.", MsgBoxStyle.Exclamation, "SalesTracker")
            errProvider.SetError(Me.grdEnquiry, "Select a lead to assign.")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Return False
    End Function

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        ' Moving focus off the grid ends any open cell edit, as in frmReAssignEnquiry. A tick just
        ' made in the Select column is then committed before wf_Isvalid reads the cell values.
        chkbxSelectAll.Focus()
        If wf_Isvalid() Then wp_AssignDetails()
    End Sub

    ''' <summary>
    ''' Opens the assign dialog, then assigns, notifies and reloads. Nothing is assigned unless the
    ''' dialog returns an employee.
    ''' </summary>
    Private Sub wp_AssignDetails()
        Me.Cursor = Cursors.WaitCursor
        Dim fa_frmAssignDetails As frmAssignDetails
        Try
            fa_frmAssignDetails = New frmAssignDetails
            fa_frmAssignDetails.pCallingFrm = CallingFrm
            fa_frmAssignDetails.Text = "Assign Details"
            fa_frmAssignDetails.ShowDialog()

            wl_EmpID_To = fa_frmAssignDetails.pEmpID
            ws_EmpName_To = fa_frmAssignDetails.pEmployeeName
            wl_TeamID_To = fa_frmAssignDetails.pTeamID
            If wl_EmpID_To > 0 Then
                Call wp_AssignEnquiry()
                wp_Notify(fa_frmAssignDetails.pEmployeeSMS, fa_frmAssignDetails.pEmployeeMail)
                wp_FillGrdEnquiry()
                chkbxSelectAll.Checked = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Gives every ticked lead to the employee and team chosen in the dialog and writes one
    ''' EnquiryReassignHistory row per lead, as frmReAssignEnquiry does; the history row takes the
    ''' lead's owner (0) and team before the change.
    ''' </summary>
    Private Sub wp_AssignEnquiry()
        Try
            wl_LeadCount = 0
            For Each row As DataGridViewRow In grdEnquiry.Rows
                If row.Cells("Select").Value = True Then
                    clsDataStore.Access.FillStatement_Param("INSERT INTO EnquiryReassignHistory (erhDate, enqID, empID_From, empID_To, tID_From, tID_To, erhReason) " & _
                                                            "SELECT @p0, enqID, empID, @p1, tID, @p2, '' FROM Enquiry WHERE enqID = @p3", Today, wl_EmpID_To, wl_TeamID_To, row.Cells("enqID").Value)
                    clsDataStore.Access.FillStatement_Param("UPDATE Enquiry SET empID = @p0, tID = @p1 WHERE enqID = @p2", wl_EmpID_To, wl_TeamID_To, row.Cells("enqID").Value)
                    wl_LeadCount += 1
                End If
            Next
            MsgBox("Lead has been Assigned To  " & ws_EmpName_To, MsgBoxStyle.Information, "SalesTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Notifies the new owner by mail and SMS as the dialog asked, in edition 5 only, with the
    ''' control panel's employee signatures (sscID 9 mail, 7 SMS). An empty address or number
    ''' skips sending.
    ''' </summary>
    Private Sub wp_Notify(ByVal Employee_SMS As Boolean, ByVal Employee_Mail As Boolean)
        Dim ls_Signature As String = "SELECT sscText5 FROM SystemSettingsChild WHERE sscID = @p0"
        Try
            If lg_Edition <> 5 Then Exit Sub
            Dim lo_Emp As DataRow = clsDataStore.Access.FillStatement_Param("SELECT empName, empEmail, empMobileNo FROM Employee WHERE empID = @p0", wl_EmpID_To).Rows(0)
            If Employee_Mail And lo_Emp("empEmail") & "" <> "" Then
                Dim lo_Mail As New clsApp.Utility.Mail.Employee
                lo_Mail.SendMail(lo_Emp("empEmail"), "SalesTracker : " & wl_LeadCount & " Leads Assigned to you.", _
                                 "Hi " & lo_Emp("empName") & "," & vbCrLf & vbCrLf & wl_LeadCount & " Leads have been assigned to you." & vbCrLf & vbCrLf & "Login to SalesTracker for more details " & vbCrLf & vbCrLf & _
                                 clsDataStore.Access.FillStatement_Param(ls_Signature, 9).Rows(0)(0) & "")
            End If
            If Employee_SMS And lo_Emp("empMobileNo") & "" <> "" Then
                Dim lo_SMS As New clsApp.Utility.SMS.Employee
                lo_SMS.SendSMS(lo_Emp("empMobileNo"), wl_LeadCount & " Leads have been Assigned to you." & vbCrLf & "Login to SalesTracker for more details. " & vbCrLf & vbCrLf & _
                               clsDataStore.Access.FillStatement_Param(ls_Signature, 7).Rows(0)(0) & "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the current lead in frmAssignEnquiryMoreDetail, a read-only view with Close only.
    ''' </summary>
    Private Sub btnDetails_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDetails.Click
        Try
            If grdEnquiry.CurrentRow Is Nothing Then
                MsgBox("Select a lead to view.", MsgBoxStyle.Exclamation, "SalesTracker")
                Exit Sub
            End If
            ObjectForm.ObjFrmAssignEnquiryMoreDetails = New frmAssignEnquiryMoreDetail
            ObjectForm.ObjFrmAssignEnquiryMoreDetails.SetEnquiryNo = grdEnquiry.CurrentRow.Cells("enqID").Value
            ObjectForm.ObjFrmAssignEnquiryMoreDetails.ShowDialog()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clicking the title opens the scope chooser; only OK changes the scope and reloads.
    ''' </summary>
    Private Sub tsptitle_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsptitle.Click
        Try
            If lg_Edition = 5 AndAlso clsApp.TitleScope.Pick(CallingFrm, wl_Title_TeamID, ws_Title_TeamName, wl_Title_empID, ws_Title_empName, wb_Title_Employee_ShowNoTeam) Then
                wp_SetIcon()
                wp_FillGrdEnquiry()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Ticks or unticks every row.
    ''' </summary>
    Private Sub chkbxSelectAll_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles chkbxSelectAll.CheckedChanged
        Try
            For Each row As DataGridViewRow In grdEnquiry.Rows
                row.Cells("Select").Value = chkbxSelectAll.Checked
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmAssgin_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Try
            gp_SetFormTitle(Me, CallingFrm & " Assign")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Clears the ObjectForm slot of this calling mode and the shared slot.
    ''' </summary>
    Private Sub frmAssgin_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Select Case CallingFrm
            Case "Team"
                ObjectForm.ObjFrmAssign_Team = Nothing
            Case "Organization"
                ObjectForm.ObjFrmAssign_Org = Nothing
        End Select
        ObjectForm.ObjFrmAssign = Nothing
    End Sub
End Class
