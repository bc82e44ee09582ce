''' <summary>
''' Lets the user change the type of one enquiry record. On load it checks the current profile's
''' view right to enable the add-type button, fills the combo with active child entries under the
''' EnquiryType parent, and shows the enquiry's current type name. EnquiryID must be set before the
''' form loads, because both retrieval and saving build their SQL from it. Saving writes the chosen
''' child ID to the enquiry and keeps the chosen name, readable through TypeName. Closing clears the
''' shared ObjectForm slot for this form.
''' </summary>
Public Class frmChangeEnquiryType
    Implements ITransaction

    ''' <summary>
    ''' Key of the Enquiry row being changed. It is concatenated into the SELECT and UPDATE
    ''' statements and stays 0 if EnquiryID is never set.
    ''' </summary>
    Private ll_EnqId As Long
    Private lb_EditFlag As Boolean
    ''' <summary>
    ''' Filled by wp_Retrieve from the database and overwritten by wp_Save with the combo's display
    ''' text. It stays Nothing until one of them succeeds.
    ''' </summary>
    Private ls_TypeName As String

#Region " Properties "

    ''' <summary>
    ''' Set this before Show, since the Load handler runs wp_Retrieve with the current value.
    ''' </summary>
    Public Property EnquiryID() As Long
        Get
            Return ll_EnqId
        End Get
        Set(ByVal Value As Long)
            ll_EnqId = Value
        End Set
    End Property

    ''' <summary>
    ''' After a successful save, holds the display name of the newly chosen type.
    ''' </summary>
    Public Property TypeName() As String
        Get
            Return ls_TypeName
        End Get
        Set(ByVal Value As String)
            ls_TypeName = Value
        End Set
    End Property

#End Region

#Region " Interface Method "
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
    ''' Lists only rows under the EnquiryType parent whose active flag equals the provider's form of
    ''' True. On failure the message is shown and the combo is left unbound.
    ''' </summary>
    Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ds_EnquiryType As DataTable = New DataTable
        Dim ls_SQL As String
        Try
            'First Time Fill
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID=" & eUsrParent.EnquiryType & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""
            clsDataStore.Access.FillStatement(ls_SQL, ds_EnquiryType)
            cboEnquiryType.DataSource = ds_EnquiryType
            cboEnquiryType.DisplayMember = "usrcName"
            cboEnquiryType.ValueMember = "usrcID"
            ' Binding auto-selects the first row. Setting SelectedValue to 0 and then
            ' SelectedIndex to -1 leaves nothing chosen, so wp_Save rejects a save until the user
            ' picks a type.
            If cboEnquiryType.Items.Count > 0 Then
                cboEnquiryType.SelectedValue = 0
                cboEnquiryType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The add button opens the parameter form, so it is enabled only when the profile's prCanView
    ''' right for the PARAMETER module is true. Any error, including a value that cannot convert to
    ''' Boolean, disables it.
    ''' </summary>
    Private Sub wp_CheckViewRightsOnLoad()
        Dim lb_CanAdd As Boolean
        Dim ls_sql As String
        Cursor = Cursors.WaitCursor
        Try
            'check User Rights 
            ls_sql = "SELECT prCanView FROM ProfileRights WHERE modID = " & g_enmModule.PARAMETER & " AND profID = " & ObjectForm.gl_ProfileID
            lb_CanAdd = clsDataStore.Access.GetSingleValue(ls_sql)
            If lb_CanAdd = True Then
                btnAddEnquiryType.Enabled = True
            Else : btnAddEnquiryType.Enabled = False
            End If
        Catch ex As Exception
            btnAddEnquiryType.Enabled = False
        End Try
        Cursor = Cursors.Arrow
    End Sub


    Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ls_SQL As String
        Dim ls_Value As Object
        Cursor = Cursors.WaitCursor
        Try
            ' The LEFT JOIN returns a NULL name when the enquiry's type ID has no matching
            ' usrChild row. In that case the text box and ls_TypeName keep their earlier values.
            ls_SQL = " SELECT usrcName FROM Enquiry enq LEFT JOIN usrChild usr " & _
                    " ON enq.enqType_usrcID = usr.usrcID" & _
                    " WHERE enq.enqID = " & ll_EnqId & ""
            ls_Value = clsDataStore.Access.GetSingleValue(ls_SQL)
            If Not IsDBNull(ls_Value) Then
                ls_TypeName = clsDataStore.Access.GetSingleValue(ls_SQL)
                txtCurType.Text = ls_TypeName
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Form Methods "

    Public Sub New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        'Add any initialization after the InitializeComponent() call
        Me.TlStrip.Renderer = New ClsToolBarRenderer

    End Sub
    Private Sub frmChangeEnquiryType_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Escape asks for confirmation before closing. Ctrl+S saves only while the Save button is both
    ''' enabled and visible, mirroring what a click could do.
    ''' </summary>
    Private Sub frmChangeEnquiryType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles MyBase.KeyDown
        Try
            Dim ll_choice As Long
            If e.KeyValue = Keys.Escape Then
                ll_choice = MsgBox("Do you wish to close the window ?", MsgBoxStyle.Question + MsgBoxStyle.YesNo, "SalesTracker")
                If ll_choice = MsgBoxResult.Yes Then
                    wp_Close()
                End If
            End If
            If e.Control Then
                Select Case e.KeyData
                    ' KeyData holds the key plus modifiers, so only plain Ctrl+S matches. For
                    ' example, Ctrl+Shift+S does not.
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
    ''' Rights are checked first, then the list is filled, then the current type is read. Both
    ''' helper methods catch their own errors, so one failing does not stop the next.
    ''' </summary>
    Private Sub frmChangeEnquiryType_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            wp_CheckViewRightsOnLoad()

            wp_Fill()
            wp_Retrieve()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub


    ''' <summary>
    ''' Clears the shared reference so that code checking ObjectForm no longer finds this closed
    ''' form.
    ''' </summary>
    Private Sub frmChangeEnquiryType_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ObjectForm.ObjFrmChangeEnquiryType = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Command Button Events "


    ''' <summary>
    ''' After OK, this form closes, and the parameter form is then opened or focused with the
    ''' EnquiryType category preselected. A type added there appears here only after this form is
    ''' opened again or refreshed.
    ''' </summary>
    Private Sub btnAddEnquiryType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAddEnquiryType.Click
        Dim i_Reply As DialogResult
        Try
            i_Reply = MessageBox.Show("This will close the current form?", "About to Close", MessageBoxButtons.OKCancel, MessageBoxIcon.Question)
            If i_Reply = DialogResult.OK Then
                Me.Close()
                If IsNothing(ObjectForm.ObjFrmParameter) Then
                    ObjectForm.ObjFrmParameter = New frmParameter
                    ObjectForm.ObjFrmParameter.MdiParent = ow_Main
                    ObjectForm.ObjFrmParameter.Show()
                    ' The category is set after Show so that the new form's Load has already run
                    ' before its combo is given a value.
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.EnquiryType)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                Else
                    ObjectForm.ObjFrmParameter.Focus()
                    ObjectForm.ObjFrmParameter.cboParaType.SelectedValue = CInt(eUsrParent.EnquiryType)
                    ObjectForm.ObjFrmParameter.TxtParameterName.Focus()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Repeats the wp_Fill query so types added elsewhere appear, and clears the selection again.
    ''' </summary>
    Private Sub btnRefreshEnquiryType_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshEnquiryType.Click
        Dim ls_SQL As String
        Dim ds_EnquiryType As DataTable = New DataTable
        Try
            ls_SQL = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = " & eUsrParent.EnquiryType & "" & " AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""
            clsDataStore.Access.FillStatement(ls_SQL, ds_EnquiryType)
            cboEnquiryType.DataSource = ds_EnquiryType
            cboEnquiryType.DisplayMember = "usrcName"
            cboEnquiryType.ValueMember = "usrcID"
            If cboEnquiryType.Items.Count > 0 Then
                cboEnquiryType.SelectedValue = 0
                cboEnquiryType.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' Only the local variables are released. The combo still holds the table through
            ' DataSource, so the binding survives.
            ls_SQL = Nothing
            ds_EnquiryType = Nothing
        End Try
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

    ''' <summary>
    ''' With no selection, an error icon is set on the combo and the form stays open.
    ''' </summary>
    Private Sub wp_Save()
        Dim ll_NewEnqType As Long

        Try

            If IsNothing(cboEnquiryType.SelectedValue) Then
                Me.errProvider.SetError(Me.cboEnquiryType, "Please select the Lead Type.")
                Exit Sub
            End If
            ' SelectedValue holds the row's usrcID, converted here to Long. For example, picking
            ' the row with usrcID 7 writes enqType_usrcID=7 for this enquiry.
            ll_NewEnqType = cboEnquiryType.SelectedValue
            clsDataStore.Access.UpdateStatement("UPDATE Enquiry" & _
                                    " SET enqType_usrcID=" & ll_NewEnqType & _
                                    " WHERE Enqid =" & ll_EnqId)

            ' GetItemText returns the DisplayMember text, usrcName, which becomes TypeName for the
            ' caller.
            ls_TypeName = cboEnquiryType.GetItemText(cboEnquiryType.SelectedItem)
            ' Clears any error icon left by an earlier rejected save before the form closes.
            Me.errProvider.SetError(Me.cboEnquiryType, "")
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

#End Region

#Region " Utility Functions "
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

#End Region


End Class
