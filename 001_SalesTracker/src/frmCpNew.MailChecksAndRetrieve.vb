' Checks the employee and customer mail settings and loads stored system settings into this form's
' controls. The two validators test address, host name and port in that order. Each stops at the
' first failing field, marks it on epControlPanel and returns False. wp_Fill binds the day and
' month lists, and wp_FillCboDateMonth must bind them before wp_Retrieve_FinancialYear can select
' stored values in them. wp_Retrieve runs the retrieve routines one after another; each one reads
' a single SystemSettingsChild row into controls and then enables or locks those controls from the
' row's yes/no flag.
Imports System.Data.SqlClient
Imports Microsoft.Win32

Partial Public Class frmCpNew
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Both link labels share one handler body, so the contract and service-slip links behave
    ''' identically.
    ''' </summary>
    Private Sub lbllnkContract_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Call wp_selectReportFile()
    End Sub

    Private Sub lbllnkServiceSlip_LinkClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.LinkLabelLinkClickedEventArgs)
        Call wp_selectReportFile()
    End Sub

    ''' <summary>
    ''' Validates the employee mail fields in a fixed order: address, host, port. A message from an
    ''' earlier field is cleared only after that field passes, so at most one new error appears per
    ''' call. If an exception is caught, the function returns its default value, False.
    ''' </summary>
    Public Function wf_Isvalid_Employee() As Boolean

        Me.Cursor = Cursors.WaitCursor
        Try

            ' Only the blank case moves focus. The separator and format failures set the error but
            ' leave focus where it is.
            If Trim(txtEmpEmail.Text) = "" Then
                epControlPanel.SetError(txtEmpEmail, "Please enter emailId")
                txtEmpEmail.Focus()
                wf_Isvalid_Employee = False
                Exit Function
            ElseIf Trim(txtEmpEmail.Text) <> "" Then
                ' The separator check runs before the per-address format check, so a list with a
                ' bad separator is reported as a separator error even if every address in it is
                ' well formed.
                If ClsValidation.IsVaildEmailSeperator(txtEmpEmail.Text) = True Then
                    If Not ClsValidation.IsValidEmail(txtEmpEmail.Text) Then
                        epControlPanel.SetError(txtEmpEmail, "Please enter valid emailId")
                        wf_Isvalid_Employee = False
                        Exit Function
                    End If
                Else
                    epControlPanel.SetError(txtEmpEmail, "EmailID should be seperator by ,and ;")
                    wf_Isvalid_Employee = False
                    Exit Function
                End If
            End If
            epControlPanel.SetError(txtEmpEmail, "")

            If Trim(txtEmpHostName.Text) = "" Then
                epControlPanel.SetError(txtEmpHostName, "Enter a Host Name")
                txtEmpHostName.Focus()
                wf_Isvalid_Employee = False
                Exit Function
            End If
            epControlPanel.SetError(txtEmpHostName, "")

            ' A port is rejected if it is blank, not numeric, or exactly the text "0". For
            ' example, "25" passes and "abc" fails. "00" also passes, because only the literal "0"
            ' is compared.
            If (Trim(txtEmpSMTP.Text) = "") Or (Not IsNumeric(txtEmpSMTP.Text)) Or txtEmpSMTP.Text = "0" Then
                epControlPanel.SetError(txtEmpSMTP, "Please enter Port no. in figures only" & vbNewLine & "Avoid the use of any Characters")
                txtEmpSMTP.Focus()
                wf_Isvalid_Employee = False
                Exit Function
            End If
            epControlPanel.SetError(txtEmpSMTP, "")

            wf_Isvalid_Employee = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        Finally
            ' The Finally block restores the arrow cursor on every exit, including the early Exit
            ' Function returns.
            Me.Cursor = Cursors.Arrow
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    ''' <summary>
    ''' Same checks as wf_Isvalid_Employee, applied to the customer address, host and port boxes.
    ''' </summary>
    Public Function wf_Isvalid_Customer() As Boolean

        Me.Cursor = Cursors.WaitCursor
        Try
            If Trim(txtCusEmail.Text) = "" Then
                epControlPanel.SetError(txtCusEmail, "Please enter emailId")
                txtCusEmail.Focus()
                wf_Isvalid_Customer = False
                Exit Function
            ElseIf Trim(txtCusEmail.Text) <> "" Then
                If ClsValidation.IsVaildEmailSeperator(txtCusEmail.Text) = True Then
                    If Not ClsValidation.IsValidEmail(txtCusEmail.Text) Then
                        epControlPanel.SetError(txtCusEmail, "Please enter valid emailId")
                        wf_Isvalid_Customer = False
                        Exit Function
                    End If
                Else
                    epControlPanel.SetError(txtCusEmail, "EmailID should be seperator by ,and ;")
                    wf_Isvalid_Customer = False
                    Exit Function
                End If
            End If
            epControlPanel.SetError(txtCusEmail, "")

            If Trim(txtCusHostname.Text) = "" Then
                epControlPanel.SetError(txtCusHostname, "Enter a Host Name")
                txtCusHostname.Focus()
                wf_Isvalid_Customer = False
                Exit Function
            End If
            epControlPanel.SetError(txtCusHostname, "")

            ' The port rule is the same as for employees: "587" passes, while "", "x1" and "0"
            ' fail.
            If (Trim(txtCusSMTP.Text) = "") Or (Not IsNumeric(txtCusSMTP.Text)) Or txtCusSMTP.Text = "0" Then
                epControlPanel.SetError(txtCusSMTP, "Please enter Port no. in figures only" & vbNewLine & "Avoid the use of any Characters")
                txtCusSMTP.Focus()
                wf_Isvalid_Customer = False
                Exit Function
            End If
            epControlPanel.SetError(txtCusSMTP, "")

            wf_Isvalid_Customer = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

    Public Sub wp_Fill()
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_FillCboDateMonth()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' An exception that reaches this handler skips every later call in the list. The routines
    ''' shown here catch their own errors, so a failure in one of them does not stop the sequence.
    ''' </summary>
    Public Sub wp_Retrieve()
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Retrieve_Backup()
            Call wp_Retrieve_DMS()
            Call wp_Retrieve_FTP()
            Call wp_Retrieve_SMS_Customer()
            Call wp_Retrieve_SMS_Employee()
            Call wp_Retrieve_Mail_Employee()
            Call wp_Retrieve_Mail_Customer()
            Call wp_Retrieve_FinancialYear()
            Call wp_Retrieve_ReportTitle()
            Call wp_Retrieve_Quotation()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Loads the financial-year row selected by clsApp.eSettings.FinancialYear. The query assumes
    ''' the row exists; if it is missing, Rows(0) throws and the catch shows the message.
    ''' </summary>
    Public Sub wp_Retrieve_FinancialYear()

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sql As String
            Dim dtb As New DataTable

            ' sscNumber1 holds the day, sscNumber2 holds the month and sscYesNo1 holds the enable
            ' flag. They are bound to cboDate, cboMonth and chkFinYear respectively.
            sql = "SELECT sscNumber1,sscNumber2,sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & clsApp.eSettings.FinancialYear
            dtb = clsDataStore.Access.FillStatement(sql)
            If IsDBNull(dtb.Rows(0)("sscYesNo1")) = True Then
                chkFinYear.CheckState = CheckState.Unchecked
            Else
                chkFinYear.Checked = dtb.Rows(0)("sscYesNo1")
            End If

            If IsDBNull(dtb.Rows(0)("sscNumber1")) = True Then
                ' 0 matches none of the day IDs 1–31 that wp_FillCboDateMonth binds.
                cboDate.SelectedValue = 0
            Else
                cboDate.SelectedValue = CLng(dtb.Rows(0)("sscNumber1"))
            End If

            If IsDBNull(dtb.Rows(0)("sscNumber2")) = True Then
                ' -1 matches none of the month IDs 1–12.
                cboMonth.SelectedValue = -1
            Else
                cboMonth.SelectedValue = CLng(dtb.Rows(0)("sscNumber2"))
            End If

            ' When the feature is on, the inputs and Verify are enabled and Save is disabled. When
            ' it is off, the inputs are locked and Save stays available.
            If chkFinYear.Checked = True Then
                cboDate.Enabled = True
                cboMonth.Enabled = True
                btnVerifyYear.Enabled = True
                btnYearSave.Enabled = False
            Else
                cboDate.Enabled = False
                cboMonth.Enabled = False
                btnVerifyYear.Enabled = False
                btnYearSave.Enabled = True
            End If
            ' Each retrieve routine shown overwrites gs_Dialog, so after a call it names the
            ' section loaded most recently.
            gs_Dialog = "Financial Year"

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            Exit Sub
        End Try
    End Sub

    ''' <summary>
    ''' Builds the lookup tables for the month and day combos. ID is a Long column; the display
    ''' column is added without a type.
    ''' </summary>
    Private Sub wp_FillCboDateMonth()

        Dim l_long_i As Long

        Me.Cursor = Cursors.WaitCursor
        Dim dtb As New DataTable
        Dim dtbDate As New DataTable
        Dim dr As DataRow
        Dim drDate As DataRow
        Try
            dtb.Columns.Add("ID", GetType(Long))
            ' The untyped added column defaults to String. For example, month 3 is stored with ID
            ' 3 and its MonthName text.
            dtb.Columns.Add().ColumnName = "Month Name"
            For l_long_i = 1 To 12 Step 1
                dr = dtb.NewRow
                dr("ID") = l_long_i
                dr("Month Name") = MonthName(l_long_i)
                dtb.Rows.Add(dr)
                dr = Nothing
            Next

            ' DataSource is assigned before ValueMember and DisplayMember. SelectedIndex is then
            ' set to -1 so that no row is preselected after binding.
            cboMonth.DataSource = dtb
            cboMonth.ValueMember = "ID"
            cboMonth.DisplayMember = "Month Name"
            cboMonth.SelectedIndex = -1

            dtbDate.Columns.Add("ID", GetType(Long))
            dtbDate.Columns.Add().ColumnName = "Date"
            ' Day IDs run from 1 to 31 whatever the chosen month, so 31 can be chosen for any
            ' month. The display text equals the ID; row 5, for example, has ID 5 and shows "5".
            For l_long_i = 1 To 31 Step 1
                drDate = dtbDate.NewRow
                drDate("ID") = l_long_i
                drDate("Date") = l_long_i
                dtbDate.Rows.Add(drDate)
                drDate = Nothing
            Next
            cboDate.DataSource = dtbDate
            cboDate.ValueMember = "ID"
            cboDate.DisplayMember = "Date"
            cboDate.SelectedIndex = -1


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reads the backup row: sscText1 is the backup path and sscYesNo1 turns the feature on.
    ''' </summary>
    Private Sub wp_Retrieve_Backup()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sql As String
            Dim dtb As New DataTable

            sql = "SELECT sscText1, sscYesNo1 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsChild.Backup
            dtb = clsDataStore.Access.FillStatement(sql)
            If IsDBNull(dtb.Rows(0)("sscText1")) = True Then
                txtBupPath.Text = ""
            Else
                txtBupPath.Text = dtb.Rows(0)("sscText1")
            End If

            If IsDBNull(dtb.Rows(0)("sscYesNo1")) = True Then
                ChkEnableBup.CheckState = CheckState.Unchecked
            Else
                ' CBool converts the stored flag; a DBNull value was already mapped to Unchecked
                ' above.
                ChkEnableBup.Checked = CBool(dtb.Rows(0)("sscYesNo1"))
            End If

            ' The enabling pattern matches the financial-year section. When the flag is on, the
            ' path box, browse button and Verify are enabled and Save is disabled.
            If ChkEnableBup.Checked = True Then
                txtBupPath.Enabled = True
                btnBupPath.Enabled = True
                btnBupVerify.Enabled = True
                btnBupSave.Enabled = False
            Else
                txtBupPath.Enabled = False
                btnBupPath.Enabled = False
                btnBupVerify.Enabled = False
                btnBupSave.Enabled = True
            End If
            gs_Dialog = "Backup"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Reads the attachment row. sscText1 is the folder, sscYesNo1 the flag, sscNumber1 the maximum
    ''' file size, sscNumber2 the disk quota and sscNumber3 the disk space used.
    ''' </summary>
    Private Sub wp_Retrieve_DMS()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim sql As String
            Dim dtb As New DataTable
            Dim l_long_DiskQuota As Long
            Dim l_long_fileSize As Long
            Dim l_db_DiskUsed As Double
            sql = "SELECT sscText1,sscYesNo1, sscNumber1, sscNumber2, sscNumber3 FROM SystemSettingsChild WHERE sscID = " & eSystemSettingsChild.Attachment
            dtb = clsDataStore.Access.FillStatement(sql)
            If IsDBNull(dtb.Rows(0)("sscText1")) = True Then
                txtDMSpath.Text = ""
            Else
                txtDMSpath.Text = dtb.Rows(0)("sscText1")
            End If

            If IsDBNull(dtb.Rows(0)("sscYesNo1")) = True Then
                chkAttachment.CheckState = CheckState.Unchecked
            Else
                chkAttachment.Checked = dtb.Rows(0)("sscYesNo1")
            End If

            If IsDBNull(dtb.Rows(0)("sscNumber1")) = True Then
                txtMaxFileSize_Dms.Text = ""
            Else
                ' The stored value passes through a Long before display, so a fractional stored
                ' size is shown as a whole number.
                l_long_fileSize = dtb.Rows(0)("sscNumber1")
                txtMaxFileSize_Dms.Text = l_long_fileSize
            End If

            If IsDBNull(dtb.Rows(0)("sscNumber2")) = True Then
                txtDiskQuotaDms.Text = ""
            Else
                l_long_DiskQuota = dtb.Rows(0)("sscNumber2")
                txtDiskQuotaDms.Text = l_long_DiskQuota
            End If

            If IsDBNull(dtb.Rows(0)("sscNumber3")) = True Then
                txtDiskUsedDMS.Text = ""
            Else
                ' Disk used is kept as a Double, so fractional usage is shown as stored.
                l_db_DiskUsed = dtb.Rows(0)("sscNumber3")
                txtDiskUsedDMS.Text = l_db_DiskUsed
            End If

            If chkAttachment.Checked = True Then
                txtDMSpath.Enabled = True
                btnDMSPath.Enabled = True
                btnDMSVerify.Enabled = True
                txtMaxFileSize_Dms.Enabled = True
                txtDiskQuotaDms.Enabled = True
                btnDMSSave.Enabled = False
            Else
                txtDMSpath.Enabled = False
                btnDMSPath.Enabled = False
                btnDMSVerify.Enabled = False
                txtMaxFileSize_Dms.Enabled = False
                txtMaxFileSize_Dms.Text = ""
                txtDiskQuotaDms.Enabled = False
                txtDiskQuotaDms.Text = ""
                btnDMSSave.Enabled = True
            End If
            gs_Dialog = "Attachment"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
