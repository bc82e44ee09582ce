''' <summary>
''' Dialog that lets the user pick one active lead-assigning employee, or an ALL entry, and returns
''' the choice through its properties. The caller sets pEmpID before showing it, with -1 meaning
''' ALL. Load fills the combo from the Employee table and preselects that id. OK, by button or
''' Ctrl+O, validates the selection, copies the id and name into pEmpID and pEmpName, sets
''' pIsOkAction and closes. Within this form only wp_OK sets pIsOkAction to True, so closing by
''' button or Escape leaves it False.
''' </summary>
Public Class frmSetTitleOrganization_Others
    Private wl_empID As Long
    Private ws_empName As String
    Private wb_IsOkAction As Boolean = False


#Region " Property "

    Public Property pEmpID() As Long
        Get
            Return Me.wl_empID
        End Get
        Set(ByVal Value As Long)
            Me.wl_empID = Value
        End Set
    End Property

    Public Property pEmpName() As String
        Get
            Return Me.ws_empName
        End Get
        Set(ByVal Value As String)
            Me.ws_empName = Value
        End Set
    End Property

    Public Property pIsOkAction() As Boolean
        Get
            Return Me.wb_IsOkAction
        End Get
        Set(ByVal Value As Boolean)
            Me.wb_IsOkAction = Value
        End Set
    End Property

#End Region

    Private Sub frmSetTitleOrganization_Others_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.KeyValue = Keys.Escape Then
                ' Escape asks for confirmation first; only a Yes answer closes the form.
                Dim wl_Rep As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If wl_Rep = vbYes Then wp_Close()
            End If

            If e.Control = True Then
                Select Case e.KeyData

                    Case Keys.Control Or Keys.O
                        ' Ctrl+O behaves like the OK button only while that button is enabled and
                        ' visible, and it still goes through validation.
                        If btnOk.Enabled = True And btnOk.Visible = True Then If wf_IsValid() = True Then wp_OK()

                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmSetTitleOrganization_Others_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Fill_Employee()

            ' The caller's -1 sentinel for all employees maps to the ALL row, whose id in the
            ' combo data is 0.
            If pEmpID = -1 Then
                cboEmployee.SelectedValue = 0
            Else
                ' CInt narrows the Long id; a value beyond Integer range throws and is reported by
                ' the Catch below.
                cboEmployee.SelectedValue = CInt(pEmpID)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Close()
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Public Sub New()
        InitializeComponent()
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub wp_Fill_Employee()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim wTable_Employee As New DataTable
            ' Only employees that are both active and flagged for lead assignment are listed.
            Dim wS_SQL As String = "SELECT empid, empName FROM Employee " & _
                                                                                                                                  " WHERE empIsActive=" & ClsValueParser.BooleanValue(True) & _
                                                                                                                                  " AND empAssignLeads=" & ClsValueParser.BooleanValue(True) & _
                                                                                                                                   ""

            wS_SQL &= " UNION "

            ' The ALL row has id 0. Although it is selected once per Employee row, UNION removes
            ' duplicates, so a single ALL row remains as long as Employee has any row.
            wS_SQL &= " SELECT 0 as empID, ' - ALL - ' AS empName FROM Employee "

            wS_SQL &= " order by empName "

            wTable_Employee = clsDataStore.Access.FillStatement(wS_SQL)
            Me.cboEmployee.DataSource = wTable_Employee
            Me.cboEmployee.ValueMember = "empID"
            Me.cboEmployee.DisplayMember = "empName"
            ' Binding is left with nothing selected, so the SelectedValue set in Load decides the
            ' initial choice.
            Me.cboEmployee.SelectedIndex = -1
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Function wf_IsValid() As Boolean
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Any selected row, including ALL, passes. With nothing selected, the error provider
            ' marks the combo and focus moves to it.
            If Me.cboEmployee.SelectedIndex = -1 Then
                errSetOrganization.SetError(Me.cboEmployee, "Please select Employee from the list")
                Me.cboEmployee.Focus()
                wf_IsValid = False
                Exit Function
            Else
                ' Clears a mark left by an earlier failed attempt.
                errSetOrganization.SetError(Me.cboEmployee, "")
            End If

            wf_IsValid = True
            Exit Function
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function


    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() = True Then wp_OK()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub wp_OK()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SelectedValue is the empID of the chosen row, and Text is its display name, so
            ' choosing ALL gives 0 and " - ALL - ".
            pEmpID = cboEmployee.SelectedValue
            pEmpName = cboEmployee.Text

            ' Converts ALL's 0 back to -1, so the caller gets the same sentinel it would pass in.
            If pEmpID = 0 Then pEmpID = -1

            ' Set before Close so the caller can still read it after the dialog has gone.
            pIsOkAction = True
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
