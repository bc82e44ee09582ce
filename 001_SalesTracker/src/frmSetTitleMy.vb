' Shows a team-picker dialog listing the current employee's active teams plus an "ALL" entry and,
' optionally, a "NO TEAM" entry, and hands the choice back through public properties. Before
' showing the form, the caller sets pTeamID to preselect a team and pEmpShowNoTeam to add the "NO
' TEAM" row, because the list is built and the selection applied during Load. The OK button and
' Ctrl+O both validate and then store the selection; the No Team menu item stores team 0 without
' validation. Closing with Escape or Close leaves pIsOkAction False, so the caller can tell a
' confirmed choice from a cancel.
Imports System.Windows.Forms

Public Class frmSetTitleMy

    ''' <summary>
    ''' Holds the team to preselect on entry and the chosen team ID after a confirmed close: -1 for
    ''' ALL, 0 for NO TEAM.
    ''' </summary>
    Dim wl_teamID As Long
    Dim ws_teamName As String
    ''' <summary>
    ''' Set True only by wp_OK and the No Team menu handler; every other way of closing leaves it
    ''' False.
    ''' </summary>
    Dim wb_IsOkAction As Boolean
    ''' <summary>
    ''' Read only while the list is built in Load, so changing it after the form is shown has no
    ''' effect.
    ''' </summary>
    Dim wb_empShowNoTeam As Boolean


    Public Property pTeamID() As Long
        Get
            Return wl_teamID
        End Get
        Set(ByVal value As Long)
            wl_teamID = value
        End Set
    End Property

    Public Property pTeamName() As String
        Get
            Return ws_teamName
        End Get
        Set(ByVal value As String)
            ws_teamName = value
        End Set
    End Property

    Public Property pIsOkAction() As Boolean
        Get
            Return wb_IsOkAction
        End Get
        Set(ByVal value As Boolean)
            wb_IsOkAction = value
        End Set
    End Property

    Public Property pEmpShowNoTeam() As Boolean
        Get
            Return wb_empShowNoTeam
        End Get
        Set(ByVal value As Boolean)
            wb_empShowNoTeam = value
        End Set
    End Property

    Private Sub frmSetTitleMy_KeyDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Escape closes only after the user answers Yes; pIsOkAction stays False.
            If e.KeyValue = Keys.Escape Then
                Dim vlMsg As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.YesNo + MsgBoxStyle.Question, "SalesTracker")
                If vlMsg = vbYes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                Select Case e.KeyData
                    ' KeyData carries the modifier keys, so this matches Ctrl+O exactly and not
                    ' Ctrl+Shift+O.
                    Case Keys.Control + Keys.O
                        ' Mirrors the OK button, so the shortcut does nothing while that button is
                        ' hidden or disabled.
                        If (btnOk.Enabled And btnOk.Visible) Then
                            If wf_IsValid() Then
                                wp_OK()
                            End If
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmSetTitleMy_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The list must be filled before SelectedValue can match a row; if no row has pTeamID,
            ' nothing stays selected and validation rejects OK.
            Call wp_Fill_My_Team()
            cboMyTeam.SelectedValue = CInt(pTeamID)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_My_Team()
        Dim dtMyTeam As New DataTable
        Me.Cursor = Cursors.WaitCursor
        Try

            ' Member teams and owned teams are combined, each limited to active teams; owned names
            ' get " (Owner)", so a team the employee both joins and owns appears twice with one
            ' tID.
            Dim ls_sql As String = "SELECT t.tID,t.tName from Team t LEFT JOIN TeamEmployee temp ON temp.tID=t.tID WHERE temp.empID=" & gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "
            ls_sql += " UNION  "
            ls_sql += " select t.tID, t.tName + " & "' (Owner)'" & " FROM Team as t LEFT JOIN Employee AS emp ON emp.empID=t.empID where t.empID=" & gl_EmpID & " AND t.tIsActive= " & ClsValueParser.BooleanValue(True) & " "
            ls_sql += " UNION "
            ' Pseudo-row with ID -1 that stands for all teams.
            ls_sql += " SELECT -1, ' - ALL - ' "

            ' The NO TEAM row with ID 0 is added only when the caller asked for it.
            If wb_empShowNoTeam = True Then
                ls_sql &= " UNION  "
                ls_sql &= " SELECT 0, ' - NO TEAM - ' "

            End If
            ' The ORDER BY applies to the whole union, so the pseudo-rows sort among the team
            ' names.
            ls_sql &= " ORDER BY t.tName "

            dtMyTeam = clsDataStore.Access.FillStatement(ls_sql)

            Me.cboMyTeam.DataSource = dtMyTeam
            Me.cboMyTeam.ValueMember = "tID"
            Me.cboMyTeam.DisplayMember = "tName"

            ' Clears the default first-row selection so Load's preselect, or the user, decides.
            Me.cboMyTeam.SelectedIndex = -1


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The only rule is that a row is selected; the error icon is set on failure and cleared on
    ''' success.
    ''' </summary>
    Private Function wf_IsValid() As Boolean
        wf_IsValid = Nothing
        Me.Cursor = Cursors.WaitCursor
        Try
            If cboMyTeam.SelectedIndex = -1 Then
                errSetMyTeam.SetError(cboMyTeam, "Please select Team")
                Return False
            End If
            errSetMyTeam.SetError(cboMyTeam, "")

            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Function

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

    ''' <summary>
    ''' The renderer is assigned after InitializeComponent because the toolbar is created there.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        wb_IsOkAction = False
        InitializeComponent()

        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    'Executes click on button Ok 
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            If wf_IsValid() Then
                wp_OK()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_OK()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SelectedValue is -1 for ALL, and the stored name is the displayed text, including
            ' any " (Owner)" suffix.
            wl_teamID = cboMyTeam.SelectedValue
            ws_teamName = cboMyTeam.Text
            wb_IsOkAction = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiMoreNoTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiMoreNoTeam.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Returns team 0 with the same label as the NO TEAM row, even when pEmpShowNoTeam is
            ' False.
            wl_teamID = 0
            ws_teamName = " - NO TEAM - "
            wb_IsOkAction = True
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
