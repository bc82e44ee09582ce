Partial Public Class frmNewEnquiry
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
    End Sub
End Class
