Partial Public Class frmWizard
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Controls"
#End Region

End Class
