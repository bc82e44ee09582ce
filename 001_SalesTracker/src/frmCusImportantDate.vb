''' <summary>
''' Edits one customer important-date entry (date, reason, remarks) in a DataTable passed in through
''' odt_ImportantDate, and writes nothing to the database itself. On load the reason combo is filled
''' from active usrChild rows, and when StaticID is above zero the matching row is found by primary
''' key and shown. OK checks that a reason is chosen, then adds a new row when StaticID is 0 or
''' updates the found row otherwise, and closes the form. The caller must set odt_ImportantDate, and
''' StaticID for an edit, before the form loads; closing resets StaticID and clears the shared
''' reference in ObjectForm.
''' </summary>
Public Class frmCusImportantDate
    Implements ITransaction

#Region "Property"
    Private odt_Customer As DataTable
    ''' <summary>
    ''' Acts as the mode switch: 0 means add a new row, and any other value is the primary-key value
    ''' of the row to edit.
    ''' </summary>
    Private wl_CidStaticID As Long
    Public Property StaticID() As Long
        Get
            Return wl_CidStaticID
        End Get
        Set(ByVal value As Long)
            wl_CidStaticID = value
        End Set
    End Property

    Public Property odt_ImportantDate() As DataTable
        Get
            Return odt_Customer
        End Get
        Set(ByVal value As DataTable)
            odt_Customer = value
        End Set
    End Property

#End Region

#Region "Form Events"
    Private Sub frmCusImportantDate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.wp_Fill()
            ' wp_Fill runs first so the combo already has items when wp_Retrieve sets
            ' SelectedValue.
            If wl_CidStaticID > 0 Then
                Me.wp_Retrieve()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "FrmTeamMember_Load")
        End Try

    End Sub
    Private Sub frmCusImportantDate_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            ' Reset so a reused instance starts in add mode.
            wl_CidStaticID = 0
            ObjectForm.ObjFrmfrmImportantDate = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmCusImportantDate_Closing()")
        End Try
    End Sub
    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            '    '============invoke save to data table
            If Me.wf_Isvalid Then
                ' No row is looked up for an add; the new row comes from odt_Customer.NewRow in
                ' wp_Add.
                If wl_CidStaticID = 0 Then
                    Me.wp_Add()
                Else
                    Me.wp_Edit()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnOk_Click")
        End Try
    End Sub
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnCancel_Click")
        End Try
    End Sub
#End Region

#Region "Enter Events"

#End Region

#Region "Methods"
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim lb_Isvalid As Boolean
        Dim ls_message As String = ""
        Try
            lb_Isvalid = True
            ' SelectedValue is Nothing while SelectedIndex is -1, which is where wp_Fill leaves
            ' the combo, so the user must pick a reason.
            If IsNothing(cmbImpDtReason.SelectedValue()) Then
                lb_Isvalid = False
                ls_message = "Please select a Reason"
                cmbImpDtReason.Focus()
            End If

            If lb_Isvalid = False Then
                MsgBox(ls_message, MsgBoxStyle.Critical, "Error")
                lb_Isvalid = False
                Return lb_Isvalid
            End If
            lb_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wf_Isvalid()")
            Return lb_Isvalid
        End Try
        Return lb_Isvalid
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim ldr_NewRow As DataRow = odt_Customer.NewRow()
        Try
            ldr_NewRow.Item("CidDate") = Me.dptImportantDates.Value()
            ldr_NewRow.Item("CidReason_usrchid") = Me.cmbImpDtReason.SelectedValue
            ' Single quotes are doubled before storing, so O'Neil is kept as O''Neil; wp_Retrieve
            ' undoes this for display.
            ldr_NewRow.Item("CidRemarks") = Me.txtImpDtRemarks.Text.Replace("'", "''")

            ' The row joins the table only here, so if a column assignment above throws, nothing
            ' is added and the form stays open.
            odt_Customer.Rows.Add(ldr_NewRow)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Add()")
        Finally
            ldr_NewRow = Nothing
        End Try

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ldr_EditRow As DataRow
        Dim li_index As Long
        Try
            ' Rows.Find searches by the table's primary key, so the table must have one defined.
            ldr_EditRow = odt_Customer.Rows.Find(wl_CidStaticID)
            li_index = odt_Customer.Rows.IndexOf(ldr_EditRow)
            ' CIDCusId is set to the same value used to find the row.
            ldr_EditRow.Item("CIDCusId") = wl_CidStaticID
            odt_Customer.Rows(CInt(li_index)).Item("CidDate") = Me.dptImportantDates.Value()
            odt_Customer.Rows(CInt(li_index)).Item("CidReason_usrchid") = Me.cmbImpDtReason.SelectedValue
            odt_Customer.Rows(CInt(li_index)).Item("CidRemarks") = Me.txtImpDtRemarks.Text.Replace("'", "''")

            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Edit()")
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            Dim ls_Sql As String
            ' Only children of parent id 10 that are active are listed; the active flag is
            ' formatted by ClsValueParser.
            ls_Sql = " select usrcID,usrcName from usrChild where usrpID = " & 10 & " and usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

            cmbImpDtReason.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cmbImpDtReason.DisplayMember = "usrcName"
            cmbImpDtReason.ValueMember = "usrcID"

            If cmbImpDtReason.Items.Count > 0 Then
                ' Selecting index 0 and then -1 leaves the combo blank after binding, so no reason
                ' is preselected.
                cmbImpDtReason.SelectedIndex = 0
                cmbImpDtReason.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Fill()")
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ldr_Edit As DataRow
        Try

            ldr_Edit = odt_Customer.Rows.Find(wl_CidStaticID)
            ' Reverses the quote doubling applied in wp_Add and wp_Edit, turning O''Neil back into
            ' O'Neil.
            Me.txtImpDtRemarks.Text = CStr(ldr_Edit.Item("CidRemarks")).Replace("''", "'")
            Me.dptImportantDates.Value = CDate(ldr_Edit.Item("CidDate"))
            ' Matched against the usrcID ValueMember set in wp_Fill.
            Me.cmbImpDtReason.SelectedValue = ldr_Edit.Item("CidReason_usrchid")
            ldr_Edit = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Retrieve()")
        End Try
    End Sub

#End Region
End Class
