' Loads the single LicensedTo record with licID 1 into the form's text boxes and writes edits back
' to it. On load, toolbar items are first enabled or disabled from the module rights, then the
' fields are filled, then the layout is set by edition. Edition 5 is the only edition that also
' reads and shows the user count and expiry date. Saving sends one UPDATE for the eight common
' fields and, when a row is changed, reloads the fields through wp_Fill. Each step catches its own
' errors and shows them in a message box instead of passing them on.
Imports System.ComponentModel
Imports System.Windows.Forms

Public Class frmRegisterTo
    Implements ITransaction

    ''' <summary>
    ''' Rights flags that wf_CheckModuleRights sets during wp_CheckRightsOnLoad, which then uses
    ''' them to choose the enabled toolbar items.
    ''' </summary>
    Private bw_Add As Boolean
    Private bw_Modify As Boolean
    Private bw_Delete As Boolean

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear


    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill

        Dim dt As DataTable
        Dim dtrow As DataRow
        Dim strSql As String = String.Empty
        dt = New DataTable
        Try
            ' Editions 1, 3, 4, 6 and 7 select eight columns, and edition 5 adds licMaxUser and
            ' licExpiryDate. For any other value, such as 2, strSql is still String.Empty when it
            ' is passed to FillStatement.
            Select Case lg_Edition
                Case 1, 3, 4, 6, 7
                    strSql = "SELECT licCode,licContactPerson,licName,licAddress,  " & _
                                           "licCountry,licTelephoneNo,licEmail,licwebsite  " & _
                                           "FROM LicensedTo " & _
                                           "WHERE licID =1"
                Case 5
                    strSql = "SELECT licCode,licContactPerson,licName,licAddress,  " & _
                                       "licCountry,licTelephoneNo,licEmail,licwebsite,licMaxUser,licExpiryDate  " & _
                                       "FROM LicensedTo " & _
                                       "WHERE licID =1"
            End Select

            clsDataStore.Access.FillStatement(strSql, dt)
            ' Every returned row is copied into the same text boxes, so if more than one row
            ' matched licID 1, the last row's values would remain.
            If dt.Rows.Count > 0 Then
                For Each dtrow In dt.Rows
                    ' IIf evaluates both branches, but the DBNull result is discarded, so a NULL
                    ' column is shown as an empty string.
                    txtAddress.Text = IIf(IsDBNull(dtrow("licAddress")), "", dtrow("licAddress"))
                    txtCode.Text = IIf(IsDBNull(dtrow("licCode")), "", dtrow("licCode"))
                    txtContactPerson.Text = IIf(IsDBNull(dtrow("licContactPerson")), "", dtrow("licContactPerson"))
                    txtCountry.Text = IIf(IsDBNull(dtrow("licCountry")), "", dtrow("licCountry"))
                    txtEmail.Text = IIf(IsDBNull(dtrow("licEmail")), "", dtrow("licEmail"))
                    txtName.Text = IIf(IsDBNull(dtrow("licName")), "", dtrow("licName"))
                    txtWebsite.Text = IIf(IsDBNull(dtrow("licwebsite")), "", dtrow("licwebsite"))
                    txtTelephone.Text = IIf(IsDBNull(dtrow("licTelephoneNo")), "", dtrow("licTelephoneNo"))
                    ' These two columns exist only in the edition 5 query. Reading them for
                    ' another edition would fail because the DataTable has no such columns. A NULL
                    ' user count is shown as 0 rather than blank.
                    If lg_Edition = 5 Then
                        txtNoOfUser.Text = IIf(IsDBNull(dtrow("licMaxUser")), 0, dtrow("licMaxUser"))
                        txtExpiryDate.Text = IIf(IsDBNull(dtrow("licExpiryDate")), "", dtrow("licExpiryDate"))

                    End If
                Next
                End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub

    Private Sub frmRegisterTo_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Rights are applied before the data is loaded, and the edition layout is applied
            ' last. Each called step traps its own errors, so a failed fill still leaves the
            ' layout set.
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_SetControlEdition()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub frmRegisterTo_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the shared ObjectForm.ObjFrmRegister reference when this form closes.
            ObjectForm.ObjFrmRegister = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Save()
        Dim lg_RetVal As Long
        Dim pstrSql As String
        Try
            ' Single quotes are doubled before the values are joined into the SQL, so ab'c becomes
            ' 'ab''c', and each value is trimmed. licMaxUser and licExpiryDate are never written,
            ' even in edition 5.
            pstrSql = "UPDATE LicensedTo SET licCode='" & Trim(txtCode.Text.Replace("'", "''")) & "',licContactPerson='" & Trim(txtContactPerson.Text.Replace("'", "''")) & "',licName='" & Trim(txtName.Text.Replace("'", "''")) & "',licAddress='" & Trim(txtAddress.Text.Replace("'", "''")) & "',licCountry='" & Trim(txtCountry.Text.Replace("'", "''")) & "',licTelephoneNo='" & Trim(txtTelephone.Text.Replace("'", "''")) & "',licEmail='" & Trim(txtEmail.Text.Replace("'", "''")) & "',licwebsite='" & Trim(txtWebsite.Text.Replace("'", "''")) & "' WHERE licID=1"
            lg_RetVal = clsDataStore.Access.UpdateStatement(pstrSql)
            ' The success message and the refill happen only when UpdateStatement returns more
            ' than zero. If no row has licID 1, the save ends without any message.
            If lg_RetVal > 0 Then
                MsgBox("Record Saved.", MsgBoxStyle.Information, "SalesTracker")
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        Try
            If ObjectForm.gl_ProfileID <> -1 Then

                ' Rights for the Registered To module. Save stays enabled only if bw_Add comes back True. When
                ' gl_ProfileID is -1 this check is skipped and the toolbar keeps its designer
                ' state.
                wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_REGISTEREDTO, bw_Add, bw_Modify)

                ' Combined with the next block, items 0 and 1 both end up enabled exactly when
                ' bw_Add is True. For example, bw_Add True and bw_Modify False enables item 1
                ' here, and the next block leaves it unchanged.
                If bw_Add = False Then
                    Me.TlStrip.Items(0).Enabled = False
                    Me.TlStrip.Items(1).Enabled = False
                Else
                    If bw_Add = True Then
                        Me.TlStrip.Items(0).Enabled = True
                        Me.TlStrip.Items(1).Enabled = True
                    End If
                End If

                ' This block only repeats states already set above. With bw_Add False, item 1 is
                ' already disabled, and with both flags True it is already enabled.
                If bw_Modify = False And bw_Add = False Then
                    Me.TlStrip.Items(1).Enabled = False
                Else
                    If bw_Modify = True And bw_Add = True Then
                        Me.TlStrip.Items(1).Enabled = True
                    End If
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")

        End Try


    End Sub

    Private Sub wp_SetControlEdition()
        Try
            ' The edition 5 form is 525 high instead of 500 to make room for the extra pairs of
            ' labels and text boxes for expiry date and user count.
            If lg_Edition = 5 Then
                Me.Height = 525
                txtExpiryDate.Visible = True
                txtNoOfUser.Visible = True
                lbllicExpDt.Visible = True
                lbllicUser.Visible = True
            Else
                Me.Height = 500
                txtExpiryDate.Visible = False
                txtNoOfUser.Visible = False
                lbllicExpDt.Visible = False
                lbllicUser.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Applies the shared gc_BackColor to both the form and its toolbar.
    ''' </summary>
    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = gc_BackColor
            Me.TlStrip.BackColor = gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub
End Class
