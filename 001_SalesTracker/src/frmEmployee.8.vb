Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements IMaster

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        'Not Applicable
    End Sub
End Class
