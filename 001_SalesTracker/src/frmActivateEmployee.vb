' Lets a user reactivate inactive employees by picking them from a checked list and entering a
' user activation key. On load, wp_Fill binds the inactive employees to the list. The toolbar Save
' button and Ctrl+S both go through wp_SaveValidation. That method first runs wf_IsValid, which
' checks the selection and the licensed seat count. Only then does wp_save take the key and flip
' empIsActive for each checked row. Escape and the Close button both end at wp_Close.
Imports PririLio
Public Class frmActivateEmployee

#Region " Toolstrip Control "

    ''' <summary>
    ''' Shares the save path with the Ctrl+S shortcut in the KeyDown handler, so both are validated
    ''' the same way.
    ''' </summary>
    Private Sub tsbSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbSave.Click
        Try
            wp_SaveValidation()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
#End Region

#Region "Save"
    ''' <summary>
    ''' wp_save shows its own success or failure message and returns nothing, so the form closes
    ''' once it returns after a passing validation.
    ''' </summary>
    Private Sub wp_SaveValidation()
        Try
            If wf_IsValid() Then
                wp_save()
                Me.Close()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Checked positions are read back through the bound DataTable, so row order in loDt must match
    ''' the list's item order set by wp_Fill.
    ''' </summary>
    Private Sub wp_save()
        Dim loDt As New DataTable
        Dim lsSql As String, lsKey As String, lnEmpId As Long
        Dim lnclbIndex As Long
        loDt = CType(clbEmployee.DataSource, DataTable)
        lsKey = InputBox("Enter your User Activation Key", "User Activation Key")
        ' An empty entry, including a cancelled InputBox, is treated as no key, and no rows are
        ' updated.
        If lsKey <> "" Then
            ' Every checked employee is updated only after og_License.RevokeUserActivationKey
            ' accepts the key.
            If og_License.RevokeUserActivationKey(lsKey) Then
                For Each lnclbIndex In clbEmployee.CheckedIndices
                    ' lnclbIndex is a list position, used as a row index into loDt to get that
                    ' employee's empID.
                    lnEmpId = loDt.Rows(lnclbIndex)("empID")
                    lsSql = "UPDATE Employee set empIsActive = " & ClsValueParser.BooleanValue(True) & " WHERE empID =  " & lnEmpId
                    clsDataStore.Access.UpdateStatement(lsSql)
                Next
                ' Disabling Save also blocks Ctrl+S, because the KeyDown handler checks
                ' tsbSave.Enabled.
                tsbSave.Enabled = False
                MsgBox("Selected employees activated successfully ", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "SalesTracker")
            Else
                MsgBox("Invalid User Activation Key" & vbCrLf & "Contact Galbetia for more details", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            End If
        Else
            MsgBox("Please enter valid User Activation Key and try again" & vbCrLf & "Contact Galbetia for more details", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End If
    End Sub
#End Region

#Region "Validation"


    ''' <summary>
    ''' Returns True only when at least one employee is checked and, for non Free_Trial licenses,
    ''' the new total of active users stays within og_License.NoOfUsers.
    ''' </summary>
    Private Function wf_IsValid()
        Dim lsSql As String
        Dim lnEmpCount As Integer = 0
        Dim lnActiveEmpCount As Integer = 0
        If clbEmployee.CheckedItems.Count = 0 Then
            MsgBox("Please select the employee to activate from the list.", MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
            Return False
        Else
            ' The seat-count check below is skipped for the Free_Trial license type.
            If lg_LicenseType <> eLicenseType.Free_Trial Then
                lsSql = String.Empty
                lsSql = "SELECT COUNT(empID) FROM Employee WHERE empIsActive = " & (ClsValueParser.BooleanValue(True))
                lnActiveEmpCount = CType(clsDataStore.Access.GetSingleValue(lsSql), Integer)
                lnEmpCount = og_License.NoOfUsers
                ' Example: with NoOfUsers 5, 3 already active and 3 checked, 5 < 6 rejects the
                ' save, and the message asks for 5 - 3 = 2 users.
                If lnEmpCount < (lnActiveEmpCount + clbEmployee.CheckedItems.Count) Then
                    MsgBox(("You have reached the maximum limit of " & lnEmpCount & " user license." & vbCrLf & "Kindly select " & (lnEmpCount - lnActiveEmpCount) & " users and try again." & vbCrLf & "To buy additional " & _
                   "user license kindly contact Galbetia.com"), MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
                    Return False
                Else
                    Return True
                End If
            End If
        End If
    End Function

#End Region

#Region "Fill"
    ''' <summary>
    ''' Loads only inactive employees, sorted by name, so the list offers just the employees that
    ''' can be activated.
    ''' </summary>
    Private Sub wp_Fill()
        Dim lsSql As String
        Dim loDt As New DataTable
        Try
            lsSql = "SELECT empID,empName FROM Employee " & _
                    " WHERE " & _
                    " empIsActive = " & (ClsValueParser.BooleanValue(False)) & _
                    "" & _
                    " ORDER BY empName"
            clsDataStore.Access.FillStatement(lsSql, loDt)
            clbEmployee.DataSource = loDt
            clbEmployee.DisplayMember = "empName"
            clbEmployee.ValueMember = "empID"
            ' Clears the default selection highlight so no employee appears picked before the user
            ' checks one.
            If clbEmployee.Items.Count > 0 Then
                clbEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        Finally
            lsSql = Nothing
        End Try
    End Sub
#End Region

#Region " Form related functions "

    Private Sub frmActivateEmployee_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Dim lnResult As Long
        Try
            ' KeyPreview is set in the designer, so the form sees Escape before the list does.
            If e.KeyValue = Keys.Escape Then
                lnResult = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If lnResult = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            ' e.KeyData carries the modifier bits, so the case must match Keys.S combined with
            ' Keys.Control, not Keys.S alone.
            If e.Control = True Then
                Select Case e.KeyData
                        'Save
                    Case Keys.S Or Keys.Control
                        ' The shortcut is ignored when Save is disabled or hidden, for example
                        ' after a successful activation.
                        If tsbSave.Enabled = True And tsbSave.Visible = True Then
                            wp_SaveValidation()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub frmActivateEmployee_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsbClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_Close()
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        tsCancelDC.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub frmActivateEmployee_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Resize
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The title is set to the same text whatever the window state.
            If Me.WindowState = FormWindowState.Minimized Or Me.WindowState = FormWindowState.Normal Then
                Me.Text = "Activate Employee"
            Else
                Me.Text = "Activate Employee"
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
#End Region

End Class
