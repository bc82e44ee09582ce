' Edits one contact-person row in a DataTable passed in by the caller; the form itself never
' writes to the database. Before showing the form, the caller sets odt_ContactPerson and, for an
' edit, StaticID. On Load the designation list is filled, and for a positive ID the row found by
' primary key is copied into the controls. OK validates the input, then adds a new row when the ID
' is 0 or overwrites the found row in place, and closes. Closing resets the ID and clears the
' shared ObjectForm.ObjFrmContactPerson reference.
Imports System.Data.SqlClient

Public Class frmCusContactPersonDetail
    Implements ITransaction
    ''' <summary>
    ''' DataTable is a reference type, so rows added or changed here show up in the caller's table,
    ''' which the property hands in and out.
    ''' </summary>
    Private odt_Customer As DataTable

    ''' <summary>
    ''' 0 means a new row; any other value is a key for Rows.Find, which needs the table to have a
    ''' primary key.
    ''' </summary>
    Private wl_CpidStaticID As Long
    Public Property StaticID() As Long
        Get
            Return wl_CpidStaticID
        End Get
        Set(ByVal value As Long)
            wl_CpidStaticID = value
        End Set
    End Property
    Public Property odt_ContactPerson() As DataTable
        Get
            Return odt_Customer
        End Get
        Set(ByVal value As DataTable)
            odt_Customer = value
        End Set
    End Property
    Private Sub frmCusContactPersonDetail_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            wp_Fill()

            ' Fill runs first so that the SelectedValue assigned in wp_Retrieve can match a loaded
            ' item.
            If wl_CpidStaticID > 0 Then
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "FrmTeamMember_Load")
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            If wf_Isvalid() = True Then
                ' Only exactly 0 adds; every other ID, including a negative one, goes to wp_Edit.
                If wl_CpidStaticID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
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


    Private Sub frmCusContactPersonDetail_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Try
            wl_CpidStaticID = 0

            ' Clearing the shared reference lets the next request create a fresh form.
            ObjectForm.ObjFrmContactPerson = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmCusContactPersonDetail_Closing()")
        End Try
    End Sub

#Region "Implement Transaction"
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Dim ls_Msg As String = ""
        Try

            ' The result starts True, and each failed check sets it False.
            wf_Isvalid = True

            If IsNothing(cboDesignation.SelectedValue) Then
                wf_Isvalid = False
                ls_Msg = "Please select a Designation"
                cboDesignation.Focus()
            End If
            ' This check runs after the designation check, so when both fail the name message and
            ' focus win, and only that one message is shown.
            If txtCPDName.Text = "" Then
                wf_Isvalid = False
                ls_Msg = "Please enter Contact Person Name"
                txtCPDName.Focus()
            End If

            If wf_Isvalid = False Then
                MsgBox(ls_Msg, MsgBoxStyle.Critical, "Error")
                Return False
            Else
                Return True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wf_Isvalid()")
        End Try
    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim odr_NewRow As DataRow
        ' NewRow is called outside the Try, so a table that was never set throws to btnOk_Click's
        ' handler.
        odr_NewRow = odt_Customer.NewRow()
        Try
            odr_NewRow("CPCntName") = txtCPDName.Text
            odr_NewRow("CPCntAddress") = txtCPDAddress.Text
            odr_NewRow("CPCntTelephone") = txtCPDTelNo.Text
            odr_NewRow("CPCntMobileNo") = txtCPMobNo.Text
            odr_NewRow("CPCntEmail") = txtCPDEmail.Text
            odr_NewRow("CPCntPersonalEmail") = txtCPEmailAddress.Text
            ' Validation has already ensured that SelectedValue is not Nothing.
            odr_NewRow("CPCntDesignation_usrchID") = cboDesignation.SelectedValue

            ' The row is only added in memory; the caller decides what to save.
            odt_Customer.Rows.Add(odr_NewRow)

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Add()")
        Finally
            odr_NewRow = Nothing
        End Try
    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim ol_Index As Long
        Dim odr_Edit As DataRow

        Try
            ' If no row has this key, Find returns Nothing and IndexOf gives -1, so Rows(-1)
            ' throws, the catch shows the error and the form stays open.
            odr_Edit = odt_Customer.Rows.Find(wl_CpidStaticID)
            ol_Index = odt_Customer.Rows.IndexOf(odr_Edit)

            odt_Customer.Rows(ol_Index)("CPCntName") = txtCPDName.Text
            odt_Customer.Rows(ol_Index)("CPCntAddress") = txtCPDAddress.Text
            odt_Customer.Rows(ol_Index)("CPCntTelephone") = txtCPDTelNo.Text
            odt_Customer.Rows(ol_Index)("CPCntMobileNo") = txtCPMobNo.Text
            odt_Customer.Rows(ol_Index)("CPCntEmail") = txtCPDEmail.Text
            odt_Customer.Rows(ol_Index)("CPCntPersonalEmail") = txtCPEmailAddress.Text
            odt_Customer.Rows(ol_Index)("CPCntDesignation_usrchID") = cboDesignation.SelectedValue

            Me.Close()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Edit()")
        End Try
    End Sub

    Public Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_sql As String = ""

        Try
            ' Only active entries under parent 9 are loaded; ClsValueParser.BooleanValue supplies
            ' the literal for True used in the SQL text.
            ls_sql = " select usrcID,usrcName from usrChild where usrpID = 9 and usrcIsActive = " & ClsValueParser.BooleanValue(True) & ""

            cboDesignation.DataSource = clsDataStore.Access.FillStatement(ls_sql)
            cboDesignation.DisplayMember = "usrcName"
            cboDesignation.ValueMember = "usrcID"

            If cboDesignation.Items.Count > 0 Then
                cboDesignation.SelectedIndex = 0
                ' Going back to -1 leaves no designation chosen, so the user must pick one or
                ' validation fails.
                cboDesignation.SelectedIndex = -1
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Fill()")
        End Try
    End Sub

    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim odr_Edit As DataRow
        Try
            odr_Edit = odt_Customer.Rows.Find(wl_CpidStaticID)

            ' Each field is converted implicitly to text; a DBNull value throws, and the fields
            ' after it stay blank.
            txtCPDName.Text = odr_Edit("CPCntName")
            txtCPDAddress.Text = odr_Edit("CPCntAddress")
            txtCPDTelNo.Text = odr_Edit("CPCntTelephone")
            txtCPMobNo.Text = odr_Edit("CPCntMobileNo")
            txtCPDEmail.Text = odr_Edit("CPCntEmail")
            txtCPEmailAddress.Text = odr_Edit("CPCntPersonalEmail")
            ' This matches against the usrcID values that wp_Fill loaded as ValueMember.
            cboDesignation.SelectedValue = odr_Edit("CPCntDesignation_usrchID")

            odr_Edit = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Retrieve()")
        End Try
    End Sub
#End Region
End Class
