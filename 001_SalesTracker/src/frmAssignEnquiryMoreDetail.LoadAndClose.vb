' Shows extra detail for one enquiry, whose number is stored through SetEnquiryNo. Loading hides
' four tabs, binds the product grid to dt_ProductDetail and calls wp_Fill. Closing clears the
' enquiry number, the shared form reference and the product table. Errors go to message boxes
' instead of propagating.
Partial Public Class frmAssignEnquiryMoreDetail
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Declared without a type, so it holds an Object; closing resets the stored value to Nothing.
    ''' </summary>
    Public Property SetEnquiryNo()
        Get
            Return wl_EnquiryNo
        End Get
        Set(ByVal value)
            wl_EnquiryNo = value
        End Set
    End Property
    Private Sub frmAssignEnquiryMoreDetail_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Cursor = Cursors.WaitCursor
            ' Removing these pages only detaches them from the tab control, so the four tabs are
            ' not visible on this form.
            TabEnquiry.TabPages.Remove(TabFupDetails)
            TabEnquiry.TabPages.Remove(TabAttachment)
            TabEnquiry.TabPages.Remove(TabLink)
            TabEnquiry.TabPages.Remove(TabStatus)
            grdProductDetails.DataSource = dt_ProductDetail
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        Finally
            ' Finally restores the cursor even when loading throws.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    Private Sub frmAssignEnquiryMoreDetail_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            wl_EnquiryNo = Nothing
            ' The shared ObjectForm slot stops pointing at this closed form.
            ObjectForm.ObjFrmAssignEnquiryMoreDetails = Nothing
            dt_ProductDetail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "SalesTracker")
        End Try
    End Sub

    Public Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid

    End Function

    Public Sub wp_Add() Implements ITransaction.wp_Add

    End Sub

    Public Sub wp_Clear() Implements ITransaction.wp_Clear

    End Sub

    Public Sub wp_Delete() Implements ITransaction.wp_Delete

    End Sub

    Public Sub wp_Edit() Implements ITransaction.wp_Edit

    End Sub

End Class
