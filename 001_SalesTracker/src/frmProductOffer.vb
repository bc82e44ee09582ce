' Adds or edits a single offer row in a DataTable that the caller supplies through odt_ProdOffer,
' with StaticID choosing the row by its primary-key value. A value of 0 means a new offer, and a
' positive value makes Load copy that row into the controls through wp_Retrieve. OK sends the form
' to wp_Add or wp_Edit, which write the control values back into the same table and then close the
' form. Closing resets the ID to 0 and clears the ObjectForm reference to this form. The caller
' must set the table, with a primary key for Rows.Find, before the form is shown.
Option Strict Off
Option Explicit On
Public Class frmProductOffer
    Implements ITransaction

#Region "Declaration"
    ''' <summary>
    ''' DataTable is a reference type, so rows added or changed here appear in the caller's table.
    ''' </summary>
    Dim dt_ProdOffer As DataTable
    ''' <summary>
    ''' This value decides the mode: 0 adds a row, and any other value edits the row with this key.
    ''' </summary>
    Dim wl_ProdOffer As Long
#End Region
    Public Property StaticID() As Long
        Get
            Return wl_ProdOffer
        End Get
        Set(ByVal value As Long)
            wl_ProdOffer = value
        End Set
    End Property
    Public Property odt_ProdOffer() As DataTable
        Get
            Return dt_ProdOffer
        End Get
        Set(ByVal value As DataTable)
            dt_ProdOffer = value
        End Set
    End Property
    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function
    Public Sub wp_Add() Implements ITransaction.wp_Add
        Dim dr As DataRow
        ' NewRow only shapes the row to the table's columns, so if any assignment below fails the
        ' row is never added and the form stays open.
        dr = dt_ProdOffer.NewRow
        Try
            ' Only the date part is stored, as culture-formatted text; wp_Retrieve turns it back
            ' into a date with CDate.
            dr("pfdate") = CStr(dtpOfferDate.Value.Date)
            dr("pfValidDate") = CStr(dtpValidDate.Value.Date)
            dr("pfName") = txtOffName.Text
            dr("pfPrice") = txtOffPrice.Text
            dt_ProdOffer.Rows.Add(dr)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Add()")
        Finally
            dr = Nothing
        End Try
    End Sub
    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub
    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub
    Public Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim dr As DataRow
        Dim n As Long
        Try
            ' Find searches by primary key, and IndexOf gives the position used for each write. If
            ' no row matches, IndexOf returns -1, Rows(-1) throws, the error is shown, and the
            ' form stays open.
            dr = dt_ProdOffer.Rows.Find(wl_ProdOffer)
            n = dt_ProdOffer.Rows.IndexOf(dr)
            dt_ProdOffer.Rows(n)("pfValidDate") = CStr(dtpValidDate.Value.Date)
            dt_ProdOffer.Rows(n)("pfName") = txtOffName.Text
            dt_ProdOffer.Rows(n)("pfPrice") = txtOffPrice.Text
            dt_ProdOffer.Rows(n)("pfdate") = CStr(dtpOfferDate.Value.Date)
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Edit()")
        End Try
    End Sub
    Public Sub wp_Fill() Implements ITransaction.wp_Fill

    End Sub
    Public Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim dr As DataRow
        ' Find sits outside the Try, so an error here reaches the Load handler's catch instead. A
        ' key with no matching row leaves dr as Nothing, and the first read then fails inside the
        ' Try.
        dr = dt_ProdOffer.Rows.Find(wl_ProdOffer)
        Try
            dtpOfferDate.Value = CDate(dr("pfdate"))
            dtpValidDate.Value = CDate(dr("pfValidDate"))
            txtOffName.Text = CStr(dr("pfName"))
            txtOffPrice.Text = CStr(dr("pfPrice"))
            dr = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "wp_Retrieve()")
        End Try
    End Sub

    Private Sub frmProductOffer_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            If wl_ProdOffer > 0 Then
                wp_Retrieve()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmProductOffer_Load")
        End Try
    End Sub

    Private Sub btnOk_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnOk.Click
        Try
            If wl_ProdOffer = 0 Then
                wp_Add()
            Else
                wp_Edit()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnOk_Click")
        End Try
    End Sub

    Private Sub btnCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "btnCancel_Click")
        End Try

    End Sub

    Private Sub frmProductOffer_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Resetting to 0 means a reused instance starts in add mode unless StaticID is set
            ' again.
            wl_ProdOffer = 0
            ObjectForm.ObjFrmProductOffer = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "frmProductOffer_Closing()")
        End Try
    End Sub
End Class
