''' <summary>
''' Lets the logged-in employee change their password: the user fills old, new and confirm boxes,
''' then saves with the Save button or Ctrl+S. The save path is wp_Save, which runs wf_Isvalid,
''' looks up the Employee row matching ObjectForm.gl_EmpID and the old password, compares new with
''' confirm, and then updates the row and calls wp_Clear. errProvider carries per-box messages; each
''' box's TextChanged handler clears its own message as soon as the user types. On load, module
''' rights decide whether Save is enabled, and closing the form clears the shared
''' ObjectForm.ObjFrmChangePassword reference.
''' </summary>
Public Class frmChangePassword

    Implements ITransaction
    ''' <summary>
    ''' These flags are passed to modLogin.wf_CheckModuleRights on load and read straight afterwards
    ''' to set btnSave.Enabled; they stay False until then.
    ''' </summary>
    Dim bw_Add, bw_Modify, bw_Delete As Boolean
    'To check whether record is valid or not
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        ' Checks run in box order and stop at the first blank, so only one error icon shows per
        ' attempt. Input of only spaces counts as blank because of Trim. If an exception is
        ' caught, no Return runs and the function yields the Boolean default False.
        Try
            If Trim(txtOldPwd.Text) = "" Then
                errProvider.SetError(txtOldPwd, "Plese Enter Old Password")
                Return False
            ElseIf Trim(txtNewPwd.Text) = "" Then
                errProvider.SetError(txtNewPwd, "Please Enter New Password")
                Return False
            ElseIf Trim(txtConfirmPwd.Text) = "" Then
                errProvider.SetError(txtConfirmPwd, "Please Enter Confirm Password")
                Return False
            End If
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Function
    ''' <summary>
    ''' The ITransaction members with empty bodies do nothing when called; this form saves through
    ''' wp_Save instead.
    ''' </summary>
    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub
    Public Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            txtConfirmPwd.Text = ""
            txtNewPwd.Text = ""
            txtOldPwd.Text = ""

            ' The error icons are cleared here as well, because setting Text to "" on a box that
            ' is already empty raises no TextChanged.
            errProvider.SetError(txtConfirmPwd, "")
            errProvider.SetError(txtNewPwd, "")
            errProvider.SetError(txtOldPwd, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve

    End Sub
    Private Sub frmChangePassword_ClientSizeChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.ClientSizeChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The title is set again on every client size change, not only once at load.
            BasCommon.gp_SetFormTitle(Me, "Change Password")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmChangePassword_KeyDown(ByVal KSender As System.Object, ByVal KE As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Try
            Dim Ans As Long

            ' Escape asks for confirmation before closing; answering No leaves the form and its
            ' input untouched.
            If KE.KeyValue = Keys.Escape Then
                Ans = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If Ans = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            'Check Ctrl Key
            If KE.Control Then

                Select Case KE.KeyData

                    ' KeyData holds the key plus its modifiers, so this matches only Ctrl+S, not
                    ' Ctrl+Shift+S. The Enabled and Visible test keeps the shortcut within the
                    ' same rights as the button.
                    Case Keys.S Or Keys.Control
                        If btnSave.Enabled = True And btnSave.Visible = True Then
                            wp_Save()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub frmChangePassword_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.ST_Bg_Icon
            Me.Cursor = Cursors.WaitCursor
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub
    Private Sub frmChangePassword_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Dropping the shared reference stops other code from reaching this form once it has
            ' closed.
            ObjectForm.ObjFrmChangePassword = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub txtOldPwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtOldPwd.TextChanged
        errProvider.SetError(txtOldPwd, "")
    End Sub
    Private Sub txtNewPwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtNewPwd.TextChanged
        errProvider.SetError(txtNewPwd, "")
    End Sub
    Private Sub txtConfirmPwd_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtConfirmPwd.TextChanged
        errProvider.SetError(txtConfirmPwd, "")
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_Save()
        Try
            If wf_Isvalid() Then
                Dim lc_strsql As String
                Dim lc_empid As Long
                ' Single quotes are doubled, so an old password of O'Brien is sent as 'O''Brien'
                ' and the string literal stays closed. The empid filter limits the match to the
                ' logged-in employee.
                lc_strsql = "SELECT empid FROM Employee WHERE empPassword='" & Trim(txtOldPwd.Text.Replace("'", "''")) & "' AND empid=" & CStr(ObjectForm.gl_EmpID)
                lc_empid = CLng(clsDataStore.Access.GetSingleValue(lc_strsql))
                ' A positive empid means the old password matched that employee's row; otherwise
                ' the user only gets a message and no error icon is set.
                If lc_empid > 0 Then
                    ' Both sides are quoted and trimmed the same way, so they compare equal
                    ' exactly when the trimmed boxes are equal; "abc " and "abc" therefore match.
                    If (Trim(txtNewPwd.Text.Replace("'", "''")) = Trim(txtConfirmPwd.Text.Replace("'", "''"))) Then
                        lc_strsql = "UPDATE Employee Set empPassword='" & Trim(txtNewPwd.Text.Replace("'", "''")) & "' WHERE empid=" & CStr(ObjectForm.gl_EmpID)
                        clsDataStore.Access.UpdateStatement(lc_strsql)
                        MsgBox("Password Saved.", MsgBoxStyle.Information, "SalesTracker")
                        ' Clearing after success empties all three boxes so the saved password
                        ' does not stay on screen.
                        wp_Clear()
                    Else
                        MsgBox("New Password & Confirm Password Did Not Match !!!", MsgBoxStyle.Exclamation, "SalesTracker")
                        errProvider.SetError(txtNewPwd, "New Password & Confirm Password Did Not Match")
                        errProvider.SetError(txtConfirmPwd, "New Password & Confirm Password Did Not Match")
                    End If
                Else
                    MsgBox("Old Password Did Not Match !!!", MsgBoxStyle.Critical, "SalesTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 skips the rights lookup and leaves btnSave as the designer set
            ' it.
            If ObjectForm.gl_ProfileID <> -1 Then
                'check rights
                modLogin.wf_CheckModuleRights(g_enmModule.MYENQUIRYLEAD_CHANGEPASSWORD, bw_Add, bw_Modify, bw_Delete)

                If bw_Add = False Then
                    btnSave.Enabled = False
                ElseIf bw_Add = True Then
                    btnSave.Enabled = True
                End If

                ' The Modify check runs after the Add check and overwrites its result, so
                ' btnSave.Enabled ends up equal to bw_Modify alone.
                If bw_Modify = False Then
                    btnSave.Enabled = False
                ElseIf bw_Modify = True Then
                    btnSave.Enabled = True
                End If

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_SetBackColor()
        Try
            ' The toolbar is coloured separately because it keeps its own BackColor.
            Me.BackColor = BasCommon.gc_BackColor
            Me.TlStrip.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub
End Class
