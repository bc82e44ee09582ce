''' <summary>
''' Lets the user view and change the priority of one enquiry. On load it checks view rights for the
''' parameter module to enable the add-priority button, fills the combo with active priority
''' entries, then shows the enquiry's current priority name. EnquiryID must be set before the form
''' loads, because both the retrieve query and the save update filter on it. Saving writes the
''' chosen usrcID back to the Enquiry row, stores its display text in PriorityName and closes the
''' form. The add button hands off to the shared parameter form, preset to the priority type.
''' </summary>
Public Class frmPriority
    Implements SalesTracker.ITransaction

    ''' <summary>
    ''' Identifies the Enquiry row that wp_Retrieve reads and wp_Save updates.
    ''' </summary>
    Public Property EnquiryID() As Long
        Get
            Return wl_EnqID
        End Get
        Set(ByVal Value As Long)
            wl_EnqID = Value
        End Set
    End Property
    ''' <summary>
    ''' Holds the name read on load, replaced by the chosen item's text after a successful save, and
    ''' stays readable on the form object after it closes.
    ''' </summary>
    Public Property PriorityName() As String
        Get
            Return ls_PriorityName
        End Get
        Set(ByVal Value As String)
            ls_PriorityName = Value
        End Set
    End Property

    Private wl_EnqID As Long
    Private ls_PriorityName As String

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

  
    ''' <summary>
    ''' Loads child rows whose parent is the priority entry and which are flagged active, binding
    ''' usrcName as the shown text and usrcID as the value.
    ''' </summary>
    Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim dtb_Source As New DataTable
        Dim ls_GetDetailList As String
        Try
            ls_GetDetailList = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID=" & modLogin.eUsrParent.Priority _
                               & "" _
                               & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                               & ""
            clsDataStore.Access.FillStatement(ls_GetDetailList, dtb_Source)
            cboPriority.DataSource = dtb_Source
            cboPriority.DisplayMember = "usrcName"
            cboPriority.ValueMember = "usrcID"
            ' With no item selected after binding, SelectedValue stays Nothing until the user
            ' picks one, so wp_Save's check catches an untouched combo.
            If cboPriority.Items.Count > 0 Then cboPriority.SelectedIndex = -1

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim stFromPriority As String
        Me.Cursor = Cursors.WaitCursor
        Try
            'Read  priority  from enquiry table
            stFromPriority = " SELECT usrcName FROM Enquiry enq LEFT JOIN usrChild usr " _
                                & " ON enq.enqPriority_usrcID = usr.usrcID" _
                                & " WHERE enq.enqID = " & wl_EnqID

            'read priority value by query 
            If Not IsDBNull(clsDataStore.Access.GetSingleValue(stFromPriority)) Then
                ' The query is run a second time to fetch the value after the DBNull test. The
                ' left join still returns a row when the enquiry has no priority id, but usrcName
                ' is then DBNull and the text box is left as it was.
                ls_PriorityName = CStr(clsDataStore.Access.GetSingleValue(stFromPriority))
                txtcurPriority.Text = ls_PriorityName
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmPriority_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmPriority_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        Dim lng_Choice As Long
        Try
            ' Escape asks for confirmation and closes only on Yes.
            If e.KeyValue = Keys.Escape Then
                lng_Choice = MsgBox("Do you wish to close the window ?", CType(MsgBoxStyle.Question + _
                                                                              MsgBoxStyle.YesNo, MsgBoxStyle), "SalesTracker")
                If lng_Choice = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If

            If e.Control Then
                Select Case e.KeyData
                    ' KeyData equals Keys.S Or Keys.Control only for Ctrl+S with no Shift or Alt.
                    ' The shortcut saves only when the Save button is both enabled and visible,
                    ' matching what a click allows.
                    Case Keys.S Or Keys.Control
                        If btnSave.Enabled And btnSave.Visible Then
                            wp_Save()
                        End If
                End Select
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Order matters: rights are checked first, the list is filled next, and the current priority
    ''' is read last.
    ''' </summary>
    Private Sub frmPriority_Load(sender As Object, e As System.EventArgs) Handles Me.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Call wp_CheckViewRightsOnLoad()
            Call wp_Fill()
            Call wp_Retrieve()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_CheckViewRightsOnLoad()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ls_GetProfileRights As String
            Dim lb_AccessRight As Boolean

            ' Reads prCanView for the parameter module and the logged-in profile. The result gates
            ' only the add-priority button, not the form itself.
            ls_GetProfileRights = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER _
                                                & " AND profID = " & ObjectForm.gl_ProfileID
            ' Any exception from this lookup or the CBool conversion falls into the empty Catch,
            ' leaving the button's Enabled state unchanged.
            lb_AccessRight = CBool(clsDataStore.Access.GetSingleValue(ls_GetProfileRights))

            If lb_AccessRight = True Then
                btnAddPriority.Enabled = True
            Else
                btnAddPriority.Enabled = False
            End If

        Catch ex As Exception

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Besides the designer setup, the toolstrip is given a ClsToolbarRenderer for its drawing.
    ''' </summary>
    Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        'set owner draw toolstrip to True and add renderer
        TlStrip.Renderer = New ClsToolbarRenderer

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
    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' For example, with wl_EnqID 42 and a chosen usrcID of 3, the update sets enqPriority_usrcID
    ''' to 3 on enquiry 42.
    ''' </summary>
    Private Sub wp_Save()
        Dim ll_EmpID As Long
        Me.Cursor = Cursors.WaitCursor
        Try
            ' With nothing chosen, an error icon is shown beside the combo and Exit Try skips the
            ' update, so the form stays open.
            If IsNothing(cboPriority.SelectedValue) Then
                errPriority.SetError(cboPriority, "Please select the Lead Priority.")
                Exit Try
            End If
            ll_EmpID = CLng(cboPriority.SelectedValue)
            clsDataStore.Access.UpdateStatement("UPDATE Enquiry SET enqPriority_usrcID=" _
                                     & ll_EmpID _
                                     & " WHERE Enqid =" & wl_EnqID)
            ' GetItemText returns the DisplayMember text, which is usrcName, so PriorityName
            ' matches what the user saw.
            ls_PriorityName = cboPriority.GetItemText(cboPriority.SelectedItem)
            ' Clears any earlier error icon once the update has succeeded.
            errPriority.SetError(cboPriority, "")
            ' The form is closed only after the update succeeds; an exception shows a message and
            ' keeps it open.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnAddPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddPriority.Click
        Try
            ' On OK, this form closes first, and then the parameter form is opened or reused with
            ' the priority type preselected and the name field focused.
            If MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question) = Windows.Forms.DialogResult.OK Then
                Me.Close()
                ' A new frmParameter is created only when ObjectForm holds none; otherwise the
                ' existing instance is focused and reset to the priority type.
                If IsNothing(ObjectForm.ObjFrmParameter) Then
                    ObjectForm.ObjFrmParameter = New frmParameter
                    ' Opens inside ow_Main as its MDI parent.
                    ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                    ObjectForm.ObjFrmParameter.Show()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(modLogin.eUsrParent.Priority)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjectForm.ObjFrmParameter.Focus()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(modLogin.eUsrParent.Priority)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reruns the same query as wp_Fill, so priorities added elsewhere show up without reopening
    ''' the form. The selection is cleared again afterwards.
    ''' </summary>
    Private Sub btnRefreshPriority_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshPriority.Click
        Dim lsb_Sql As String
        Dim dtb_Priority As New DataTable
        Try
            lsb_Sql = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & modLogin.eUsrParent.Priority _
                              & "" _
                              & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) _
                              & ""

            clsDataStore.Access.FillStatement(lsb_Sql, dtb_Priority)
            cboPriority.DataSource = dtb_Priority
            cboPriority.DisplayMember = "usrcName"
            cboPriority.ValueMember = "usrcID"
            If cboPriority.Items.Count > 0 Then cboPriority.SelectedIndex = -1

        Catch lex_Err As Exception
            MsgBox(lex_Err.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' The Finally block drops the local references whether or not the reload failed. The
            ' combo keeps its own reference to the bound table.
            lsb_Sql = Nothing
            dtb_Priority = Nothing
        End Try
    End Sub

End Class
