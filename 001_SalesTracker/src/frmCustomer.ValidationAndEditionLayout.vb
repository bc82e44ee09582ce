' Customer-form logic that checks the entered data before saving and adapts the form to the
' current edition number in lg_Edition. wf_Isvalid first applies a record-count limit when
' lg_LicenseType is 1 and the edition is not 1. It then runs the field checks, marks each failure
' with errProvider and returns False if any check fails. wp_SetRemarkLength and
' wp_SetControlEdition only change control properties: the remark length limit, which controls are
' visible, and the layout of the search box. Both set a wait cursor while they run and restore the
' arrow after the Try block, so the cursor comes back even when an error is shown.
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinTabControl

Partial Public Class frmCustomer
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Validation"
    ''' <summary>
    ''' The checks don't stop at the first failure, so every invalid field gets its error mark in
    ''' one pass. Each failing check that moves focus overrides the one before, so the last failing
    ''' field ends up focused.
    ''' </summary>
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim _Return As Long
        Dim _Message As String
        Dim _TempStr As String
        Dim strLeadGuidCount As Long
        Try
            wf_Isvalid = True

            ' This is the same license and edition combination under which wp_SetControlEdition
            ' shows lblCusTrial.
            If lg_LicenseType = 1 And lg_Edition <> 1 Then

                _TempStr = "SELECT COUNT(*) FROM Customer"
                ' The count covers every Customer row, so an edit of an existing customer is
                ' blocked too once the limit is reached.
                strLeadGuidCount = clsDataStore.Access.GetSingleValue(_TempStr)

                ' For example, with log_DataLock at 50 and 50 rows stored, 50 >= 50 is true and
                ' validation fails before any field check runs.
                If strLeadGuidCount >= log_DataLock Then
                    _Return = MsgBox("You have reached the maximum limit of " & log_DataLock & " trial entries." & vbCrLf & "If you wish to purchase the product, kindly mail us at sales@vendor.example" & vbCrLf & vbCrLf & "Do you wish to mail us now ?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "SalesTracker")
                    ' 6 is the MsgBox result for Yes, so only a Yes answer opens the mailto
                    ' message through gp_ProcessInfo.
                    If _Return = 6 Then
                        _Message = "mailto:sales@vendor.example?subject=Interested to buy SalesTracker " & Product_Edition & " Edition"
                        Me.Cursor = Cursors.WaitCursor
                        gp_ProcessInfo(_Message)
                        Me.Cursor = Cursors.Arrow
                    End If
                    Return False
                End If

            End If

            If Trim(txtCusName.Text) = "" Then
                wf_Isvalid = False
                errProvider.SetError(txtCusName, "Please enter a Customer Name")
                utcCustomer.Tabs("CustomerDetails").Selected = True
                txtCusName.Focus()
            Else
                ' This clears the mark, but the duplicate check below may set it again in the same
                ' pass.
                errProvider.SetError(txtCusName, "")
            End If

            ' The duplicate lookup runs only for a non-empty name, so an empty name keeps its
            ' "Please enter" message.
            If Not Trim(txtCusName.Text) = "" Then
                ' Any nonzero result from wf_DuplicateName counts as a duplicate.
                If Not wf_DuplicateName() = 0 Then
                    wf_Isvalid = False
                    errProvider.SetError(txtCusName, "Duplicate Customer")
                    utcCustomer.Tabs("CustomerDetails").Selected = True
                    txtCusName.Focus()
                Else
                    errProvider.SetError(txtCusName, "")
                End If
            End If


            ' A True result from wf_CheckSpecialChar marks the mobile number as invalid.
            If wf_CheckSpecialChar(txtCusMobileNo.Text, False) = True Then
                wf_Isvalid = False
                errProvider.SetError(txtCusMobileNo, "Mobile number should be sperated by , and ;")
                txtCusMobileNo.Focus()
                utcCustomer.Tabs("CustomerDetails").Selected = True
            Else
                errProvider.SetError(txtCusMobileNo, "")
            End If

            ' The mark is cleared before the checks, so an empty or valid address leaves no stale
            ' error. Only one of the two branches below can set it again.
            errProvider.SetError(txtCusEmail, "")
            If Not Trim(txtCusEmail.Text) = "" Then
                If ClsValidation.IsVaildEmailSeperator(txtCusEmail.Text) = True Then
                    ' This format check runs only once the separator check has passed. It selects
                    ' the details tab but does not move focus.
                    If Not ClsValidation.IsValidEmail(txtCusEmail.Text) = True Then
                        wf_Isvalid = False
                        errProvider.SetError(txtCusEmail, "Please enter valid email Id")
                        utcCustomer.Tabs("CustomerDetails").Selected = True
                    End If
                Else
                    ' A separator failure neither selects a tab nor moves focus.
                    wf_Isvalid = False
                    errProvider.SetError(txtCusEmail, "Email ID should be seperator by ,and ;")
                End If
            End If
            ' At this point a False value from any check above makes the function return False.
            If wf_Isvalid = False Then
                wf_Isvalid = False
                Exit Function
            End If
            wf_Isvalid = True

        Catch ex As Exception
            ' Any exception, including one from the count query, fails the validation and shows
            ' its message.
            wf_Isvalid = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
#End Region

#Region "Remark Length"
    Private Sub wp_SetRemarkLength()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Editions other than 3, 4, 5 and 7 keep the MaxLength the control already has.
            Select Case lg_Edition
                Case 3, 4
                    txtRemarks.MaxLength = 250
                Case 5
                    txtRemarks.MaxLength = 1000
                Case 7
                    txtRemarks.MaxLength = 500
            End Select
            ' The counter shows the current length over the limit, for example "12/250" for 12
            ' characters under edition 3.
            lblNotesCount.Text = txtRemarks.Text.Length & "/" & txtRemarks.MaxLength
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

#Region "Set Control Edition"
    Private Sub wp_SetControlEdition()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Numbers outside 1 to 7, and 2, 5 and 6 inside that range, leave the layout
            ' unchanged.
            If lg_Edition <= 7 And lg_Edition >= 1 Then
                Select Case lg_Edition
                    Case 1
                        chkIsActive.Visible = False
                        utcCustomer.VisibleTabs("CustomerContact").Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        lblSearchText.Visible = False
                        cboSearchText.Visible = False
                        txtSearchValue.Visible = False
                        lblTeam.Visible = False
                        cboTeam.Visible = False
                        ' With the search fields hidden, the name box and the buttons move into
                        ' the freed space.
                        Me.Label8.Location = New Point(20, 11)
                        Me.txtSCustName.Location = New Point(88, 8)
                        Me.txtSCustName.Size = New Size(192, 23)
                        Me.btnSearch1.Location = New Point(121, 45)
                        Me.btnSearchAll1.Location = New Point(205, 45)
                        ' The height is set while the box is expanded, and the box is then
                        ' collapsed, so it ends up collapsed.
                        SearchBox.Width = 301
                        SearchBox.Expanded = True
                        SearchBox.Height = 115
                        SearchBox.Expanded = False

                    Case 3
                        utcCustomer.VisibleTabs("CustomerContact").Visible = False
                        lblSearchCombo.Visible = False
                        cboSearchCombo.Visible = False
                        cboSearchValue.Visible = False
                        lblMobileNo.Visible = False
                        txtCusMobileNo.Visible = False
                        lblFaxno.Visible = False
                        txtFaxNo.Visible = False
                        lblWebSite.Visible = False
                        txtCusWebsite.Visible = False
                        btnWww.Visible = False
                        lblCustomerType.Visible = False
                        cboCustomerType.Visible = False
                        btnAddCustomerType.Visible = False
                        btnRefreshCustType.Visible = False
                        lblRegion.Visible = False
                        cboRegion.Visible = False
                        btnAddRegion.Visible = False
                        btnRefreshRegion.Visible = False
                        lblTeam.Visible = False
                        cboTeam.Visible = False
                        btnAddTeam.Visible = False
                        btnRefreshTeam.Visible = False
                        lblTax.Visible = False
                        txtTax.Visible = False
                        ' The email row and the active checkbox move up into the space left by the
                        ' hidden contact, type, region, team and tax rows.
                        lblEmail.Location = New Point(23, 207)
                        txtCusEmail.Location = New Point(141, 203)
                        btnEmail.Location = New Point(421, 207)
                        chkIsActive.Location = New Point(23, 257)
                        chkIsActive.Width = 131
                        btnSearch1.Location = New Point(333, 90)
                        btnSearchAll1.Location = New Point(22, 90)
                        SearchBox.Expanded = True
                        SearchBox.Height = 172
                        SearchBox.Expanded = False

                    ' Editions 4 and 7 get the same changes: the contact tab and team controls are
                    ' hidden and the active checkbox is moved.
                    Case 4
                        utcCustomer.VisibleTabs("CustomerContact").Visible = False
                        lblTeam.Visible = False
                        cboTeam.Visible = False
                        btnRefreshTeam.Visible = False
                        btnAddTeam.Visible = False
                        chkIsActive.Location = New Point(490, 200)

                    Case 7
                        utcCustomer.VisibleTabs("CustomerContact").Visible = False
                        lblTeam.Visible = False
                        cboTeam.Visible = False
                        btnRefreshTeam.Visible = False
                        btnAddTeam.Visible = False
                        chkIsActive.Location = New Point(490, 200)

                    Case 5


                End Select
            End If

            ' When lg_LicenseType is not 1, lblCusTrial keeps whatever visibility it already has.
            If lg_LicenseType = 1 Then
                If lg_Edition = 1 Then
                    lblCusTrial.Visible = False
                Else
                    lblCusTrial.Visible = True
                End If
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
