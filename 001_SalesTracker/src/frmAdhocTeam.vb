''' <summary>
''' Lets the user pick one active team from a combo box and adds it to, or changes it in, a
''' DataTable supplied through odt_TeamName. StaticID chooses between adding and editing. On load
''' the form checks the profile's view right to enable btnAddTeam, fills the combo from the Team
''' table, and preselects the stored team when StaticID is above zero. OK or Ctrl+O runs wp_Ok,
''' which calls wp_Add for 0 and wp_Edit otherwise; both reject a team held by a row whose IsDeleted
''' is False and close the form on success. The caller must set odt_TeamName before load, because
''' all changes go only into that shared table.
''' </summary>
Public Class frmAdhocTeam
    Implements ITransaction

    ''' <summary>
    ''' Rows are added or changed in this table in place, so the caller sees the result after the
    ''' form closes. The table needs tID, tName and IsDeleted columns, and a primary key for the
    ''' Rows.Find calls in wp_Edit and wp_Retrieve.
    ''' </summary>
    Private odt_Team As DataTable
    ''' <summary>
    ''' Key of the row being edited; 0 means a new row is to be added.
    ''' </summary>
    Private wl_AdhocTeamID As Long

    Public Property StaticID() As Long
        Get
            Return wl_AdhocTeamID
        End Get
        Set(ByVal Value As Long)
            wl_AdhocTeamID = Value
        End Set
    End Property

    Public Property odt_TeamName() As DataTable
        Get
            Return odt_Team
        End Get
        Set(ByVal Value As DataTable)
            odt_Team = Value
        End Set
    End Property

    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim odr_Row As DataRow = odt_Team.NewRow

        Try

            ' SelectedValue is converted to Long here; wp_Ok only calls this method when
            ' SelectedValue is not Nothing.
            Dim ll_TeamID As Long = cboTeam.SelectedValue

            ' Every row is scanned, with odr_Row reused as the loop variable. For example, if a
            ' row has tID 3 and IsDeleted False and the user picks 3, the error is set and nothing
            ' is added. Rows flagged IsDeleted do not block the choice.
            For Each odr_Row In odt_Team.Rows
                If odr_Row("IsDeleted") = False And odr_Row("tID") = ll_TeamID Then
                    errProvider.SetError(cboTeam, "Team already exists")
                    Exit Sub
                Else
                    ' Clears any earlier message whenever a row does not match.
                    errProvider.SetError(cboTeam, "")
                End If
            Next
            ' A fresh row is needed here because odr_Row now points at the last row scanned.
            odr_Row = odt_Team.NewRow
            odr_Row("tID") = ll_TeamID
            odr_Row("tName") = cboTeam.Text
            odt_Team.Rows.Add(odr_Row)

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            odr_Row = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Try

            ' Finds the row by its primary key value. If no row is found, indexing it later
            ' throws, and the catch block shows the message.
            Dim odr_Row As DataRow = odt_Team.Rows.Find(wl_AdhocTeamID)
            For Each odr_Other As DataRow In odt_Team.Rows
                ' The row being edited is skipped, so keeping its current team passes. Choosing a
                ' team held by another live row is refused.
                If odr_Other IsNot odr_Row AndAlso odr_Other("IsDeleted") = False AndAlso odr_Other("tID") = CType(cboTeam.SelectedValue, Long) Then
                    errProvider.SetError(cboTeam, "Team already exists")
                    Exit Sub
                End If
            Next
            Dim ll_Index As Long = odt_Team.Rows.IndexOf(odr_Row)

            ' Both columns are overwritten in place. tName takes the combo's display text, so it
            ' matches the chosen tID.
            odt_Team.Rows(ll_Index)("tID") = cboTeam.SelectedValue
            odt_Team.Rows(ll_Index)("tName") = cboTeam.Text

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ls_SQL As String = " " & _
               "SELECT tID, tName " & _
               "FROM Team " & _
               "WHERE tIsActive= " & ClsValueParser.BooleanValue(True) & _
               " ORDER BY tName asc"
            ' Only active teams are listed, sorted by name. The literal for True in the WHERE
            ' clause comes from ClsValueParser.BooleanValue.
            cboTeam.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboTeam.DisplayMember = "tName"
            cboTeam.ValueMember = "tID"

            ' Leaves the combo with no selection after binding. SelectedValue then stays Nothing
            ' until the user picks a team, and wp_Ok reports the missing choice.
            If cboTeam.Items.Count > 0 Then
                cboTeam.SelectedIndex = 0
                cboTeam.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Try
            Dim odr_Row As DataRow = odt_Team.Rows.Find(wl_AdhocTeamID)
            cboTeam.SelectedValue = odr_Row("tID")
            odr_Row = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try

    End Sub

    Private Sub frmAdhocTeam_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try

            If e.KeyValue = Keys.Escape Then

                Dim ll_Reply As Long = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_Reply = MsgBoxResult.Yes Then
                    Me.wp_Close()
                End If

            End If

            ' Ctrl+O acts like the OK button, but only while that button is both enabled and
            ' visible, so the shortcut follows the button's state.
            If e.Control Then
                Select Case e.KeyData
                    Case Keys.Control Or Keys.O
                        If btnOk.Enabled = True And btnOk.Visible = True Then
                            Me.wp_Ok()
                        End If
                End Select
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub frmAdhocTeam_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Cursor = Cursors.WaitCursor

            wp_CheckRightsOnLoad()
            Me.wp_Fill()

            ' Retrieve runs only for a positive key. It comes after wp_Fill so that the combo
            ' already holds the value to select.
            If wl_AdhocTeamID > 0 Then
                Me.wp_Retrieve()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub btnAddTeam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddTeam.Click
        Try
            ' After the user confirms, this form closes. The single frmTeam instance kept in
            ' ObjectForm is then either created as an MDI child of the main window or brought to
            ' focus.
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()

                If IsNothing(ObjectForm.ObjFrmTeam) = True Then
                    ObjectForm.ObjFrmTeam = New frmTeam
                    ObjectForm.ObjFrmTeam.MdiParent = BasCommon.ow_Main
                    ObjectForm.ObjFrmTeam.Show()
                Else
                    ObjectForm.ObjFrmTeam.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnTeamRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTeamRefresh.Click
        Try
            ' Like wp_Fill, this list is filtered on tIsActive.
            Dim ls_SQL As String = " SELECT tID, tName " & _
                        "FROM Team" & _
                  " WHERE tIsActive= " & ClsValueParser.BooleanValue(True) & _
                  " ORDER BY tName asc"
            ' Uses the same binding and cleared selection as wp_Fill.
            cboTeam.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboTeam.DisplayMember = "tName"
            cboTeam.ValueMember = "tID"

            If cboTeam.Items.Count > 0 Then
                cboTeam.SelectedIndex = 0
                cboTeam.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.wp_Close()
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

    Private Sub wp_Ok()
        Try
            If IsNothing(cboTeam.SelectedValue) = False Then
                ' StaticID 0 means add; any other value, including a negative one, means edit.
                If wl_AdhocTeamID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
            Else
                errProvider.SetError(cboTeam, "Please select the Team Name")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Private Sub wp_CheckRightsOnLoad()
        Try
            ' Reads the view right for the team module and the current profile. The single value
            ' returned is converted to Boolean and decides whether btnAddTeam is enabled.
            Dim ls_QueryString As String = _
            "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.TEAM & " AND profID = " & ObjectForm.gl_ProfileID
            Dim lb_Rights As Boolean = clsDataStore.Access.GetSingleValue(ls_QueryString)

            If lb_Rights = True Then
                btnAddTeam.Enabled = True
            Else
                btnAddTeam.Enabled = False
            End If

        Catch ex As Exception
            ' Any failure in the lookup or the conversion leaves the add button disabled.
            btnAddTeam.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub wp_SetBackColor()
        Try
            Me.BackColor = BasCommon.gc_BackColor
            TlStrip.BackColor = BasCommon.gc_BackColor
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Assigns ClsToolbarRenderer to the toolstrip after the designer has created it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Follows the same path as Ctrl+O in the key handler, but without the check on the button's
    ''' state.
    ''' </summary>
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            wp_Ok()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
End Class
