''' <summary>
''' A dialog that shows an enquiry's current lead stage and lets the user choose a new one from the
''' active lead-stage entries, then writes that choice to the enquiry. On load it checks the
''' profile's view right to enable the add-stage button, fills the stage combo, then reads the
''' enquiry's current stage name. EnquiryID should be set before the form loads, because both the
''' retrieve and the save build their SQL from it. A successful save updates the enquiry row, puts
''' the chosen name in StageName and closes the form.
''' </summary>
Public Class frmLeadStage
    Implements ITransaction
    ''' <summary>
    ''' Key of the enquiry row that is read and updated; if never set it stays 0 and the queries run
    ''' against enqID 0.
    ''' </summary>
    Private wl_EnqID As Long
    ''' <summary>
    ''' Filled by wp_Retrieve with the stored stage name and overwritten by wp_Save with the newly
    ''' chosen one.
    ''' </summary>
    Private ls_stageName As String

    'unique Constructor 
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        'Set the renderer for the Toolstrip control
        TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

#Region " Properties "
    Public Property EnquiryID() As Long
        Get
            Return wl_EnqID
        End Get
        Set(ByVal value As Long)
            wl_EnqID = value
        End Set
    End Property

    Public Property StageName() As String
        Get
            Return ls_stageName
        End Get
        Set(ByVal value As String)
            ls_stageName = value
        End Set
    End Property
#End Region

    Private Sub frmLeadStage_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles MyBase.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmLeadStage_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim _YesNo As Long
        Dim keyCode As Keys
        Try
            ' Escape asks for confirmation before closing, so a stray key press does not discard
            ' the dialog.
            If e.KeyValue = Keys.Escape Then
                _YesNo = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If _YesNo = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                keyCode = e.KeyData
                ' KeyData carries the key plus all modifiers, so only plain Ctrl+S matches;
                ' Ctrl+Shift+S fails this comparison.
                If keyCode = (Keys.S Or Keys.Control) Then
                    ' The shortcut obeys the same enabled and visible state as the Save button.
                    If btnSave.Enabled = True And btnSave.Visible = True Then
                        Call wp_Save()
                    End If
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    Private Sub frmLeadStage_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Each of these three calls catches its own errors, so a failure in one still lets the
            ' later ones run.
            Call wp_CheckViewRightsOnLoad()
            Call wp_Fill()
            Call wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
    End Function

    Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

    Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim _dt As New DataTable
        Try
            Dim ls_sql As String
            'Prepare the sql for the stage combo
            ls_sql = "SELECT usrcID,usrcName FROM usrChild" & _
                        " WHERE usrpID=" & modLogin.eUsrParent.LeadStage & ""
            ' BooleanValue(True) supplies the database's form of true, so inactive stage entries
            ' are left out of the list.
            ls_sql += " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

            'Retrieve the data
            clsDataStore.Access.FillStatement(ls_sql, _dt)

            cboStage.DataSource = _dt
            cboStage.DisplayMember = "usrcName"
            ' ValueMember makes SelectedValue the usrcID that wp_Save writes, while the user sees
            ' usrcName.
            cboStage.ValueMember = "usrcID"

            'Always set it to nothing first, thus making the stage appear blank
            If cboStage.Items.Count > 0 Then
                ' With no selection SelectedValue stays Nothing until the user picks a stage,
                ' which wp_Save checks for.
                cboStage.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub
    Private Sub wp_CheckViewRightsOnLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            Dim lb_RetValue As Boolean
            ls_sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER & " AND profID = " & gl_ProfileID
            ' An exception, such as a value that cannot be converted to Boolean, lands in the
            ' catch and leaves the button disabled.
            lb_RetValue = CBool(clsDataStore.Access.GetSingleValue(ls_sql))

            If lb_RetValue = True Then
                'if view is ok then set the view rights true i.e.enabled
                btnAddStage.Enabled = True
            Else
                btnAddStage.Enabled = False
            End If
        Catch ex As Exception
            btnAddStage.Enabled = False
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_sql As String
            ' The LEFT JOIN keeps the enquiry row even when its stage id matches no usrChild row,
            ' giving a NULL name that the check below skips.
            ls_sql = " SELECT usrcName FROM Enquiry enq LEFT JOIN usrChild usr " & _
                     " ON enq.enqStage_usrcID = usr.usrcID WHERE enq.enqID = " & wl_EnqID
            If IsDBNull(clsDataStore.Access.GetSingleValue(ls_sql)) = False Then
                ' The query runs a second time here to fetch the value after the DBNull test.
                ls_stageName = CType(clsDataStore.Access.GetSingleValue(ls_sql), String)
                txtcurStage.Text = ls_stageName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Call wp_Close()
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

    Private Sub btnAddStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddStage.Click
        Try
            Dim _boolOK As DialogResult
            ' The user must confirm first, because this form closes before the parameter form
            ' opens.
            _boolOK = MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If _boolOK = System.Windows.Forms.DialogResult.OK Then
                Me.Close()
                ' An existing parameter form is reused and focused; otherwise a new one is created
                ' as an MDI child of ow_Main.
                If IsNothing(ObjFrmParameter) Then
                    ObjFrmParameter = New frmParameter
                    ObjFrmParameter.MdiParent = ow_Main
                    ObjFrmParameter.Show()
                    ' Preselecting the lead-stage parent type puts a new entry under lead stages,
                    ' so it can appear here after a refresh.
                    ObjFrmParameter.cboParaType.SelectedValue = CInt(modLogin.eUsrParent.LeadStage)
                    ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjFrmParameter.Focus()
                    ObjFrmParameter.cboParaType.SelectedValue = CInt(modLogin.eUsrParent.LeadStage)
                    ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Repeats the wp_Fill query so that stages added since the form opened appear, and clears the
    ''' selection again.
    ''' </summary>
    Private Sub btnRefreshStage_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) _
                                        Handles btnRefreshStage.Click
        'Code to refresh the stage Combo
        Dim _dt As New DataTable
        Dim ls_sql As String
        Try
            'Prepare the sql for the stage combo
            ls_sql = "SELECT usrcID,usrcName FROM usrChild" & _
                        " WHERE usrpID = " & modLogin.eUsrParent.LeadStage & ""
            ls_sql += " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

            clsDataStore.Access.FillStatement(ls_sql, _dt)

            cboStage.DataSource = _dt
            cboStage.DisplayMember = "usrcName"
            cboStage.ValueMember = "usrcID"

            'Always set it to nothing first, thus making the stage appear blank
            If cboStage.Items.Count > 0 Then
                cboStage.SelectedIndex = -1
            End If
            ' Exit Sub still runs the Finally block below.
            Exit Sub
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        Finally
            ' Only the local references are cleared; the combo keeps its bound table through
            ' DataSource.
            ls_sql = Nothing
            _dt = Nothing
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Save()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' With no stage chosen, an error icon is shown and Exit Try skips the update, though
            ' the cursor is still reset afterwards.
            If IsNothing(cboStage.SelectedValue) Then
                errProvider.SetError(cboStage, "Please select the Lead Stage.")
                Exit Try
            End If
            ' SelectedValue is the usrcID because of the combo's ValueMember.
            Dim _Lead_stage As Long = CType(cboStage.SelectedValue, Long)
            clsDataStore.Access.UpdateStatement("UPDATE Enquiry SET enqStage_usrcID" & "=" & _
                                _Lead_stage & " WHERE Enqid =" & wl_EnqID)
            ' GetItemText uses DisplayMember, so StageName gets the readable name, not the id.
            ls_stageName = cboStage.GetItemText(cboStage.SelectedItem)
            ' Clears any error icon left by an earlier attempt with no selection.
            errProvider.SetError(Me.cboStage, "")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
