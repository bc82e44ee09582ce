''' <summary>
''' Sign-in screen shown by frmWelcome. It checks the Employee row, sets the login globals and the
''' session, then hands on to the gate, terms, wizard or main screen. Nothing opens while the
''' licence did not load.
''' </summary>
Public Class frmLogin

    Private Sub frmLogin_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ObjFrmLogin = Me
        frmWelcome.Hide()
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Application.Exit()
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If IsNothing(og_License) Then
                MsgBox("Object cannot be loaded,Registration failed", MsgBoxStyle.Critical, "SalesTracker")
            ElseIf Trim(txtLoginID.Text) = "" Then
                MsgBox("Please Enter Login ID", MsgBoxStyle.Critical, "SalesTracker")
                txtLoginID.Focus()
            ElseIf wf_Login() Then
                wp_ShowNext()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' True when the login id and password match an active employee; the login globals and the
    ''' session id are set then.
    ''' </summary>
    Private Function wf_Login() As Boolean
        Dim ldt_Employee As DataTable = clsDataStore.Access.FillStatement_Param("SELECT empID, empName, profID, empIsActive, empShowNoTeam FROM Employee WHERE empLoginID = @p0 AND empPassword = @p1", Trim(txtLoginID.Text), txtPassword.Text)
        If ldt_Employee.Rows.Count = 0 Then
            MsgBox("Invalid Login ID or Password", MsgBoxStyle.Critical, "SalesTracker")
            txtPassword.Focus()
            Return False
        End If
        Dim lr_Employee As DataRow = ldt_Employee.Rows(0)
        If IsDBNull(lr_Employee("empIsActive")) OrElse Not CBool(lr_Employee("empIsActive")) Then
            MsgBox("This employee is not active", MsgBoxStyle.Critical, "SalesTracker")
            Return False
        End If
        gl_EmpID = lr_Employee("empID")
        gs_EmployeeName = lr_Employee("empName") & ""
        gl_ProfileID = IIf(IsDBNull(lr_Employee("profID")), 0, lr_Employee("profID"))
        gb_Employee_ShowNoTeam = Not IsDBNull(lr_Employee("empShowNoTeam")) AndAlso CBool(lr_Employee("empShowNoTeam"))
        gs_SessionID = Format(Now, "yyyyMMddHHmmssfff")
        clsDataStore.Access.FillStatement_Param("UPDATE Employee SET usrSessionID = @p0 WHERE empID = @p1", gs_SessionID, gl_EmpID)
        If lg_LicenseType = eLicenseType.Free_Trial Then log_DataLock = 50
        wp_SetMDIEdition()
        ' frmMain's caption and the mails read these; frmWelcome read the version.
        Product_Name = "SalesTracker"
        Product_Edition = CType(lg_Edition, enumEdition).ToString()
        Product_Version = gs_MajorVer & "." & gs_MinorVer & "." & gs_BuildVer
        Return True
    End Function

    ''' <summary>
    ''' The gates first (thin client or Lite outside C:, a database newer than this program), then
    ''' the terms for a trial or Lite, the expiry notice within 30 days, else the wizard or frmMain.
    ''' </summary>
    Private Sub wp_ShowNext()
        Dim lfrm_Next As Form = Nothing
        If lg_Edition = enumEdition.Lite AndAlso ClsTerminalServices.IsTerminalServices() Then
            objFrmThinClient = New frmThinClient : lfrm_Next = objFrmThinClient
        ElseIf lg_Edition = enumEdition.Lite AndAlso Not sl_ApplicationPath.StartsWith("C:", StringComparison.OrdinalIgnoreCase) Then
            objfrmLiteCError = New frmLiteCError : lfrm_Next = objfrmLiteCError
        ElseIf Val(clsDataStore.Access.GetSingleValue("SELECT MAX(davID) FROM DataVersion") & "") > clg_DataVersion Then
            objfrmInvalidDb = New frmInvalidDb : lfrm_Next = objfrmInvalidDb
        ElseIf lg_LicenseType = eLicenseType.Free_Trial Or lg_Edition = enumEdition.Lite Then
            ObjFrmSplash = New frmSplash : lfrm_Next = ObjFrmSplash
        ElseIf og_License.GetExpiryDays() <= 30 Then
            lfrm_Next = New frmAMCExpired
        ElseIf gf_ShowWizard() Then
            Me.Hide()
            frmWizard.ShowDialog()
            Return
        Else
            lfrm_Next = ow_Main
        End If
        lfrm_Next.Show()
        Me.Hide()
    End Sub

End Class
